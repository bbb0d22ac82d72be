' Holds the field values of one individual-to-individual relationship edit form and converts them
' to and from the DataFormItem exchanged with the web API. Values come in through a constructor or
' SetValuesFromDataFormItem, which all end in SetValues. Going out, ToDataFormItem hands off to
' BuildDataFormItemForSave. The two constituent IDs and the two name fields are read in but never
' written back when saving. DataFormInstanceID ties the object to the spec ID of
' RelationshipIndividualToIndividualEditForm2.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace EditForms.Relationship


    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToIndividualEditForm2Data
            Inherits Eltelix.DorveTec.WebAPI.EditFormData


        ''' <summary>
        ''' Creates an empty instance and passes Nothing to the base constructor; every property
        ''' keeps its default until it is set.
        ''' </summary>
        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Reads request.RecordID before any check, so request must not be Nothing. A null reply,
        ''' or a reply without a DataFormItem, gives an object holding only the record ID.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' A Nothing item is skipped, which leaves every property at its default instead of failing
        ''' inside SetValues.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' The XML string goes to a SetValuesFromDataFormItem overload that takes a string; the
        ''' override in this class takes only a DataFormItem.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub


        Public Property RELATIONSHIPCONSTITUENTID As System.Nullable(Of System.Guid)
        Public Property RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)
        Public Property RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
        Public Property RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
        Public Property ISSPOUSE As System.Nullable(Of Boolean)
        Public Property STARTDATE As System.Nullable(Of Date)
        Public Property ENDDATE As System.Nullable(Of Date)
        Public Property CONSTITUENTNAME As String
        Public Property RECIPROCALCONSTITUENTNAME As String
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)
        ''' <summary>
        ''' Not nullable, unlike the other value fields, so it reads 0 until a value is loaded.
        ''' </summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As Decimal
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
        Public Property PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
        Public Property RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)


        ''' <summary>
        ''' Reports the spec ID of the matching form class, so the data object and its form share
        ''' one identifier.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
            Get
                Return RelationshipIndividualToIndividualEditForm2.SpecId
            End Get
        End Property


        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Copies each named field from dfi whenever the lookup succeeds. A field the lookup does
        ''' not find leaves its property unchanged, so calling this on an object that already holds
        ''' values merges the two instead of clearing it.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim lOutValue As Object = Nothing
            Dim lOutField As DataFormFieldValue = Nothing
            Dim lOutString As String = Nothing
            Dim lOutGuid As Guid = Nothing

            ' The GUID buffer is reset before each lookup, so a value found for one field cannot
            ' be carried into the next.
            lOutGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", lOutGuid) Then
                Me.RELATIONSHIPCONSTITUENTID = CType(lOutGuid, System.Guid)
            End If

            lOutGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", lOutGuid) Then
                Me.RECIPROCALCONSTITUENTID = CType(lOutGuid, System.Guid)
            End If

            lOutGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", lOutGuid) Then
                Me.RECIPROCALTYPECODEID = CType(lOutGuid, System.Guid)
            End If

            lOutGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", lOutGuid) Then
                Me.RELATIONSHIPTYPECODEID = CType(lOutGuid, System.Guid)
            End If

            Dim lOutBool As Boolean = False
            If dfi.TryGetValueForPropertyAssignment("ISSPOUSE", lOutBool) Then
                Me.ISSPOUSE = CType(lOutBool, System.Boolean)
            End If

            ' STARTDATE and ENDDATE share this buffer and it is not cleared between them; ENDDATE
            ' is assigned only when its own lookup returns True.
            Dim lOutFuzzyDate As System.Nullable(Of Date)
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", lOutFuzzyDate) Then
                Me.STARTDATE = lOutFuzzyDate
            End If

            If dfi.TryGetValueForPropertyAssignment("ENDDATE", lOutFuzzyDate) Then
                Me.ENDDATE = lOutFuzzyDate
            End If

            lOutString = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", lOutString) Then
                Me.CONSTITUENTNAME = lOutString
            End If

            lOutString = Nothing
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", lOutString) Then
                Me.RECIPROCALCONSTITUENTNAME = lOutString
            End If

            lOutBool = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", lOutBool) Then
                Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = CType(lOutBool, System.Boolean)
            End If

            lOutValue = Nothing
            lOutField = Nothing
            ' Read with plain TryGetValue instead of the typed helper because the target is a
            ' non-nullable Decimal. A missing field, a missing field value, Nothing or DBNull all
            ' leave the current value, 0 on a new object.
            If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", lOutField) Then
                If lOutField IsNot Nothing Then
                    lOutValue = lOutField.Value

                    If lOutValue IsNot Nothing AndAlso lOutValue IsNot System.DBNull.Value Then
                        ' A string value goes through DataListUtility.DataListStringValueToDec.
                        ' Any other value is cast straight to Decimal, which throws if it cannot
                        ' be converted.
                        If TypeOf (lOutValue) Is System.String Then
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(lOutValue, System.String))
                        Else
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(lOutValue, Decimal)
                        End If
                    End If
                End If
            End If

            lOutBool = False
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", lOutBool) Then
                Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = CType(lOutBool, System.Boolean)
            End If

            lOutValue = Nothing
            lOutField = Nothing
            ' Same conversion as PRIMARYSOFTCREDITMATCHFACTOR, applied to the reciprocal side.
            If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", lOutField) Then
                If lOutField IsNot Nothing Then
                    lOutValue = lOutField.Value

                    If lOutValue IsNot Nothing AndAlso lOutValue IsNot System.DBNull.Value Then
                        If TypeOf (lOutValue) Is System.String Then
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(lOutValue, System.String))
                        Else
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(lOutValue, Decimal)
                        End If
                    End If
                End If
            End If

            lOutGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", lOutGuid) Then
                Me.PRIMARYRECOGNITIONTYPECODEID = CType(lOutGuid, System.Guid)
            End If

            lOutGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", lOutGuid) Then
                Me.RECIPROCALRECOGNITIONTYPECODEID = CType(lOutGuid, System.Guid)
            End If

        End Sub

        ''' <summary>
        ''' Builds a new item holding only the editable fields. RELATIONSHIPCONSTITUENTID,
        ''' RECIPROCALCONSTITUENTID, CONSTITUENTNAME and RECIPROCALCONSTITUENTNAME are loaded by
        ''' SetValues but not written here.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim retVal As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim lToSet As Object = Nothing

            ' NOTE:	 Use lToSet rather than Me.<field> in the code below
            '		 to avoid issues with Option Strict.

            lToSet = RECIPROCALTYPECODEID
            ' A Nullable without a value becomes Nothing when boxed into lToSet, so an unset field
            ' reaches SetValueIfNotNull as Nothing.
            retVal.SetValueIfNotNull("RECIPROCALTYPECODEID", lToSet)
            lToSet = RELATIONSHIPTYPECODEID
            retVal.SetValueIfNotNull("RELATIONSHIPTYPECODEID", lToSet)
            lToSet = ISSPOUSE
            retVal.SetValueIfNotNull("ISSPOUSE", lToSet)
            lToSet = STARTDATE
            retVal.SetValueIfNotNull("STARTDATE", lToSet)
            lToSet = ENDDATE
            retVal.SetValueIfNotNull("ENDDATE", lToSet)
            lToSet = PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            retVal.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", lToSet)
            lToSet = PRIMARYSOFTCREDITMATCHFACTOR
            ' A Decimal boxed into lToSet is never Nothing, so the match factor is passed on every
            ' save, as 0 when it was never loaded.
            retVal.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", lToSet)
            lToSet = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            retVal.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", lToSet)
            lToSet = RECIPROCALSOFTCREDITMATCHFACTOR
            retVal.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", lToSet)
            lToSet = PRIMARYRECOGNITIONTYPECODEID
            retVal.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", lToSet)
            lToSet = RECIPROCALRECOGNITIONTYPECODEID
            retVal.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", lToSet)

            Return retVal
        End Function

        ''' <summary>
        ''' Loads through the same SetValues path as the DataFormItem constructor, so the merge
        ''' behaviour for absent fields applies here too.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
