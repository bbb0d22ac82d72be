Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Demographic
    ''' <summary>
    ''' EducationDemographicEditDataForm's data form data.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class EducationDemographicEditDataFormData
        Inherits Global.Eltelix.DorveTec.WebAPI.EditFormData
        ''' <summary>
        ''' Initializes an instance of the EducationDemographicEditDataFormData class.
        ''' </summary>
        Public Sub New()
            ' No record ID is set; use this for a new, unsaved instance.
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Initializes an instance of the EducationDemographicEditDataFormData class using an instance ID and a request.
        ''' </summary>
        Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
            ' The record ID comes from the request, which must not be Nothing. A Nothing reply or
            ' reply item leaves every property unset.
            MyBase.New(request.RecordID)
            If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Initializes an instance of the EducationDemographicEditDataFormData class using the specified data form item.
        ''' </summary>
        ''' <param name="dfi">The <see cref="DataFormItem"/> for the data form at runtime.</param>
        Public Sub New(ByVal dfi As DataFormItem)
            ' Nothing is accepted here and yields all properties unset; SetValues does not check
            ' for Nothing.
            If (dfi IsNot Nothing) Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Initializes an instance of the EducationDemographicEditDataFormData class using the specified data form item.
        ''' </summary>
        ''' <param name="dataFormItemXml">The DataFormItem as XML.</param>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' CONSTITUENTRELIGIONS
        ''' </summary>
        ''' <remarks>
        ''' Only one of the following will be set:
        ''' 
        ''' CONSTITUENTRELIGIONS
        ''' </remarks>
        Public Property RELIGIONCODEID() As Guid?
        ''' <summary>
        ''' CONSTITUENTDENOMINATIONS
        ''' </summary>
        ''' <remarks>
        ''' Only one of the following will be set:
        ''' 
        ''' CONSTITUENTDENOMINATIONS
        ''' </remarks>
        Public Property DENOMINATIONCODEID() As Guid?
        ''' <summary>
        ''' CONSTITUENTCHURCHAFFILIATIONS
        ''' </summary>
        ''' <remarks>
        ''' Only one of the following will be set:
        ''' 
        ''' CONSTITUENTCHURCHAFFILIATIONS
        ''' </remarks>
        Public Property CHURCHAFFILIATIONCODEID() As Guid?
        ''' <summary>
        ''' Nullable so that a field absent from the item, left as Nothing, stays distinct from an
        ''' explicit False.
        ''' </summary>
        Public Property ISHISPANICLATINO() As Boolean?
        Public DEMOGRAPHICETHNICITIES As DEMOGRAPHICETHNICITIES_DATAITEM()
        Public Property BIRTHPLACE() As String
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return EducationDemographicEditDataForm.SpecId
            End Get
        End Property
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function
        ''' <summary>
        ''' Initializes the property values of this EducationDemographicEditDataFormData.
        ''' </summary>
        ''' <param name="dfi">The data form item to read from.</param>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim o As Object = Nothing
            Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim bf As Guid
            Dim bFlag As Boolean = False
            Dim strValue As String = Nothing

            '// CONSTITUENTRELIGIONS
            bf = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("RELIGIONCODEID", bf)) Then
                Me.RELIGIONCODEID = bf
            End If
            '// CONSTITUENTDENOMINATIONS
            bf = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("DENOMINATIONCODEID", bf)) Then
                Me.DENOMINATIONCODEID = bf
            End If
            '// CONSTITUENTCHURCHAFFILIATIONS
            bf = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("CHURCHAFFILIATIONCODEID", bf)) Then
                Me.CHURCHAFFILIATIONCODEID = bf
            End If
            '// ISHISPANICLATINO
            bFlag = False
            ' Assigned only when the field is found; otherwise the property keeps its previous
            ' value.
            If (dfi.TryGetValueForPropertyAssignment("ISHISPANICLATINO", bFlag)) Then
                Me.ISHISPANICLATINO = bFlag
            End If


            o = Nothing
            dataFormFieldValue = Nothing

            '// DEMOGRAPHICETHNICITIES
            If (dfi.TryGetValue("DEMOGRAPHICETHNICITIES", dataFormFieldValue)) Then

                If (dataFormFieldValue IsNot Nothing) Then
                    o = dataFormFieldValue.Value
                    If (o IsNot Nothing AndAlso o IsNot System.DBNull.Value) Then
                        ' Items is resolved at run time through late binding; a value without that
                        ' member throws MissingMemberException.
                        o = o.Items
                        If (o IsNot Nothing) Then
                            ' An item list with no entries yields an empty array. A missing,
                            ' Nothing or DBNull field leaves DEMOGRAPHICETHNICITIES unchanged.
                            Dim list As New System.Collections.Generic.List(Of DEMOGRAPHICETHNICITIES_DATAITEM)
                            Dim currentItem As DataFormItem
                            Dim dataItem As DEMOGRAPHICETHNICITIES_DATAITEM
                            For Each currentItem In CType(o, IEnumerable)
                                dataItem = New DEMOGRAPHICETHNICITIES_DATAITEM
                                dataItem.SetValues(currentItem)
                                list.Add(dataItem)
                            Next
                            o = list.ToArray
                            Me.DEMOGRAPHICETHNICITIES = CType(o, DEMOGRAPHICETHNICITIES_DATAITEM())
                        End If
                    End If
                End If
            End If

            '// BIRTHPLACE
            strValue = Nothing
            ' Fields are looked up by name, so reading BIRTHPLACE after the collection does not
            ' change the result.
            If (dfi.TryGetValueForPropertyAssignment("BIRTHPLACE", strValue)) Then
                Me.BIRTHPLACE = strValue
            End If
        End Sub

        ''' <summary>
        ''' Serializes this object into a data form item.
        ''' </summary>
        ''' <returns>The <see cref="DataFormItem">DataFormItem</see> instance with this object serialized.</returns>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' This form has no CONSTITUENTTYPE key field; only the fields below are written.
            Dim dfi As New DataFormItem
            Dim o As Object = Nothing

            '// CONSTITUENTRELIGIONS
            o = Me.RELIGIONCODEID
            dfi.SetValueIfNotNull("RELIGIONCODEID", o)
            '// CONSTITUENTDENOMINATIONS
            o = Me.DENOMINATIONCODEID
            dfi.SetValueIfNotNull("DENOMINATIONCODEID", o)
            '// CONSTITUENTCHURCHAFFILIATIONS
            o = Me.CHURCHAFFILIATIONCODEID
            dfi.SetValueIfNotNull("CHURCHAFFILIATIONCODEID", o)
            '// ISHISPANICLATINO
            o = Me.ISHISPANICLATINO
            ' A Boolean? without a value boxes to Nothing, while True or False box to a plain
            ' Boolean.
            dfi.SetValueIfNotNull("ISHISPANICLATINO", o)

            '// DEMOGRAPHICETHNICITIES
            o = Me.DEMOGRAPHICETHNICITIES
            If (o IsNot Nothing AndAlso o IsNot DBNull.Value) Then
                Dim list As New System.Collections.Generic.List(Of DataFormItem)
                Dim dataItem As DEMOGRAPHICETHNICITIES_DATAITEM
                Dim currentItem As DataFormItem
                ' Every array entry must be non-Nothing; a Nothing entry throws
                ' NullReferenceException on the call below.
                For Each dataItem In CType(o, IEnumerable)
                    currentItem = dataItem.BuildDataFormItemForSave()
                    list.Add(currentItem)
                Next
                ' An empty array is passed on as an empty DataFormItem array, not as Nothing.
                o = list.ToArray
            End If
            dfi.SetValueIfNotNull("DEMOGRAPHICETHNICITIES", o)

            '// BIRTHPLACE
            o = Me.BIRTHPLACE
            dfi.SetValueIfNotNull("BIRTHPLACE", o)

            Return dfi
        End Function

        ''' <summary>
        ''' Unlike the constructor, this does not check for Nothing. Fields absent from dataFormItem
        ''' keep their current values.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub


        ''' <summary>
        ''' Same shape as the Demographic form's row class but a distinct type, so arrays of one
        ''' cannot be assigned to the other.
        ''' </summary>
        Public NotInheritable Class DEMOGRAPHICETHNICITIES_DATAITEM
            Public Property ID() As Guid?
            Public Property ETHNICITYCODEID() As Guid?

            ''' <summary>
            ''' Initializes the property values of this DEMOGRAPHICETHNICITIES_DATAITEM.
            ''' </summary>
            ''' <param name="dfi">The data form item to read from.</param>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim o As Object = Nothing
                Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim bf As Guid

                o = Nothing
                dataFormFieldValue = Nothing

                '// ID
                bf = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ID", bf)) Then
                    Me.ID = bf
                End If
                '// ETHNICITYCODEID
                bf = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ETHNICITYCODEID", bf)) Then
                    Me.ETHNICITYCODEID = bf
                End If

            End Sub

            ''' <summary>
            ''' Serializes this object into a data form item.
            ''' </summary>
            ''' <returns>The <see cref="DataFormItem">DataFormItem</see> instance with this object serialized.</returns>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New DataFormItem
                Dim o As Object = Nothing

                '// ID
                o = Me.ID
                dfi.SetValueIfNotNull("ID", o)
                '// ETHNICITYCODEID
                o = Me.ETHNICITYCODEID
                dfi.SetValueIfNotNull("ETHNICITYCODEID", o)

                Return dfi
            End Function


        End Class
    End Class
End Namespace
