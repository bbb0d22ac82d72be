' Builds, loads and saves one constituent letter add form. ConstituentLetterBasicAddDataForm only
' makes load requests keyed by its spec id and passes them to DataFormServices.GetFormData, which
' returns a ConstituentLetterBasicAddDataFormData. That data class copies named fields out of a
' DataFormItem in SetValues, turning the nested ADDRESSES collection into ADDRESSES_DATAITEM rows
' and the letter file into bytes. BuildDataFormItemForSave writes a subset of those fields back
' into a new DataFormItem for ToDataFormItem. DataFormInstanceID returns the same spec id, so
' loading and saving refer to one form.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.ConstituentLetter

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentLetterBasicAddDataForm

        ''' <summary>
        ''' Shared spec id behind SpecId, CreateLoadRequest and the data class's DataFormInstanceID;
        ''' because it is ReadOnly, only a shared constructor could assign it.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        ''' The private constructor keeps callers from creating instances, so the class is used only
        ''' through its shared members.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return ConstituentLetterBasicAddDataForm._specId
            End Get
        End Property

        ''' <summary>
        ''' Every LoadData overload starts from this request, so a change to how requests are built
        ''' reaches all of them.
        ''' </summary>
        Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, ConstituentLetterBasicAddDataForm._specId)
        End Function

        ''' <summary>
        ''' Loads with no context record by delegating to the overload that takes a request.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider) As ConstituentLetterBasicAddDataFormData
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Sets ContextRecordID on a fresh request before loading, for forms that need the record
        ''' the letter is added to.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentLetterBasicAddDataFormData
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' All load paths end here, and DataFormServices.GetFormData does the service call and
        ''' builds the typed result.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As ConstituentLetterBasicAddDataFormData
            Return DataFormServices.GetFormData(Of ConstituentLetterBasicAddDataFormData)(provider, request)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentLetterBasicAddDataFormData
        Inherits AddFormData

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A reply with no DataFormItem leaves every property at its default instead of throwing.
        ''' </summary>
        Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
            Me.New()
            If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' SetValues returns early on Nothing, so a Nothing item gives an empty object.
        ''' </summary>
        Public Sub New(dfi As DataFormItem)
            Me.New()
            Me.SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Hands the XML text to the string overload of SetValuesFromDataFormItem, not the
        ''' DataFormItem overload defined further down.
        ''' </summary>
        Public Sub New(dataFormItemXml As String)
            Me.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property [LETTERNAME] As String

        Public Property [PARAMETERID] As String

        Public Property [CONSTITUENTID] As Guid?

        Public Property [RELATIONSHIPCONSTITUENTID] As Guid?

        ''' <summary>
        ''' ADDRESSES is a public field rather than a property. It is filled on load but never
        ''' written by BuildDataFormItemForSave.
        ''' </summary>
        Public [ADDRESSES] As ADDRESSES_DATAITEM()

        Public Property [NAMEFORMATID] As Guid?

        Public Property [ADDRESSID] As Guid?

        Public Property [LETTERFILE] As Byte()

        Public Property [LETTERFILENAME] As String

        Public Property [INTERACTIONTYPECODEID] As Guid?

        Public Property [MAILDATE] As System.DateTime?

        Public Property [COMMENT] As String

        Public Property [LETTERTEMPLATEID] As Guid?

        Public Property [UPLOADFILE] As Boolean?

        Public Property [ORGNAME] As String

        Public Property [CONSTITUENTLOOKUPID] As String

        Public Property [INTERACTIONCATEGORYID] As Guid?

        Public Property [INTERACTIONSUBCATEGORYID] As Guid?

        ''' <summary>
        ''' Ties each data object to the spec id, so a save goes to the same form that the load came
        ''' from.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return ConstituentLetterBasicAddDataForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Copies each known field from dfi into the matching property; a field that is missing or
        ''' cannot be assigned leaves its property unchanged, so calling this on an already filled
        ''' object only overwrites what dfi supplies.
        ''' </summary>
        Friend Sub SetValues(dfi As DataFormItem)

            If dfi Is Nothing Then Return

            Dim dateInternal As Date?

            Dim guidInternal As Guid

            Dim objInternal As Object = Nothing
            Dim fieldInternal As DataFormFieldValue = Nothing
            Dim strInternal As String = Nothing

            If (dfi.TryGetValueForPropertyAssignment("LETTERNAME", strInternal)) Then
                Me.LETTERNAME = strInternal
            End If

            If (dfi.TryGetValueForPropertyAssignment("PARAMETERID", strInternal)) Then
                Me.PARAMETERID = strInternal
            End If

            ' Reset before each lookup so the output variable does not carry the previous field's
            ' value into this one.
            guidInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidInternal)) Then
                Me.CONSTITUENTID = guidInternal
            End If

            guidInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", guidInternal)) Then
                Me.RELATIONSHIPCONSTITUENTID = guidInternal
            End If

            objInternal = Nothing
            fieldInternal = Nothing
            ' ADDRESSES is a collection field, so it is read as a raw DataFormFieldValue rather
            ' than through TryGetValueForPropertyAssignment.
            If (dfi.TryGetValue("ADDRESSES", fieldInternal)) Then

                If (fieldInternal IsNot Nothing) Then
                    objInternal = fieldInternal.Value

                    ' A DBNull or Nothing value leaves ADDRESSES as it was, which differs from an
                    ' empty collection, which gives a zero-length array.
                    If ((objInternal IsNot Nothing) AndAlso (Not objInternal Is DBNull.Value)) Then
                        ' Items is resolved by late binding at run time, which works here only
                        ' because this file does not turn Option Strict on.
                        objInternal = objInternal.Items
                        If (objInternal IsNot Nothing) Then
                            Dim list As New System.Collections.Generic.List(Of ADDRESSES_DATAITEM)

                            ' Each child DataFormItem becomes one ADDRESSES_DATAITEM in the same
                            ' order, so three child items give a three-element array.
                            For Each item As DataFormItem In CType(objInternal, System.Collections.IEnumerable)
                                Dim dataItem As New ADDRESSES_DATAITEM()
                                dataItem.SetValues(item)
                                list.Add(dataItem)
                            Next
                            objInternal = list.ToArray()

                            Me.ADDRESSES = CType(objInternal, ADDRESSES_DATAITEM())
                        End If
                    End If
                End If

            End If

            guidInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("NAMEFORMATID", guidInternal)) Then
                Me.NAMEFORMATID = guidInternal
            End If

            guidInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ADDRESSID", guidInternal)) Then
                Me.ADDRESSID = guidInternal
            End If

            objInternal = Nothing
            fieldInternal = Nothing
            ' LETTERFILE may come back either as encoded text or as raw bytes, so the value is
            ' checked before conversion.
            If (dfi.TryGetValue("LETTERFILE", fieldInternal)) Then

                If (fieldInternal IsNot Nothing) Then
                    objInternal = fieldInternal.Value

                    If ((objInternal IsNot Nothing) AndAlso (Not objInternal Is DBNull.Value)) Then
                        ' Text is decoded with DataListUtility.DataListStringValueToByteArray. Any
                        ' other non-null value is cast directly, which throws if it is not a Byte
                        ' array.
                        If TypeOf objInternal Is String Then
                            Me.LETTERFILE = DataListUtility.DataListStringValueToByteArray(CType(objInternal, String))
                        Else
                            Me.LETTERFILE = CType(objInternal, Byte())
                        End If
                    End If
                End If

            End If

            strInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("LETTERFILENAME", strInternal)) Then
                Me.LETTERFILENAME = strInternal
            End If

            guidInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPECODEID", guidInternal)) Then
                Me.INTERACTIONTYPECODEID = guidInternal
            End If

            ' dateInternal is a Date? and is used only for this field, so it needs no reset.
            If (dfi.TryGetValueForPropertyAssignment("MAILDATE", dateInternal)) Then
                Me.MAILDATE = dateInternal
            End If

            strInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("COMMENT", strInternal)) Then
                Me.COMMENT = strInternal
            End If

            guidInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("LETTERTEMPLATEID", guidInternal)) Then
                Me.LETTERTEMPLATEID = guidInternal
            End If

            ' Declared here because UPLOADFILE is the only Boolean field; a successful lookup
            ' stores it as a Boolean? that has a value.
            Dim boolInternal As Boolean = False
            If (dfi.TryGetValueForPropertyAssignment("UPLOADFILE", boolInternal)) Then
                Me.UPLOADFILE = boolInternal
            End If

            strInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ORGNAME", strInternal)) Then
                Me.ORGNAME = strInternal
            End If

            strInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTLOOKUPID", strInternal)) Then
                Me.CONSTITUENTLOOKUPID = strInternal
            End If

            guidInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("INTERACTIONCATEGORYID", guidInternal)) Then
                Me.INTERACTIONCATEGORYID = guidInternal
            End If

            guidInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("INTERACTIONSUBCATEGORYID", guidInternal)) Then
                Me.INTERACTIONSUBCATEGORYID = guidInternal
            End If

        End Sub

        ''' <summary>
        ''' Builds the save payload from thirteen fields. PARAMETERID, RELATIONSHIPCONSTITUENTID,
        ''' ADDRESSES, ORGNAME and CONSTITUENTLOOKUPID are read on load but not included here.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem

            Dim returnValue As New DataFormItem()

            Dim objInternal As Object
            objInternal = Nothing

            objInternal = Me.LETTERNAME
            returnValue.SetValueIfNotNull("LETTERNAME", objInternal)

            ' Boxing a Nullable with no value gives Nothing, so SetValueIfNotNull adds no
            ' CONSTITUENTID entry when the property is unset, and adds the Guid when it has one.
            objInternal = Me.CONSTITUENTID
            returnValue.SetValueIfNotNull("CONSTITUENTID", objInternal)

            objInternal = Me.NAMEFORMATID
            returnValue.SetValueIfNotNull("NAMEFORMATID", objInternal)

            objInternal = Me.ADDRESSID
            returnValue.SetValueIfNotNull("ADDRESSID", objInternal)

            ' A Nothing byte array is skipped in the same way; a zero-length array is not Nothing
            ' and is still set.
            objInternal = Me.LETTERFILE
            returnValue.SetValueIfNotNull("LETTERFILE", objInternal)

            objInternal = Me.LETTERFILENAME
            returnValue.SetValueIfNotNull("LETTERFILENAME", objInternal)

            objInternal = Me.INTERACTIONTYPECODEID
            returnValue.SetValueIfNotNull("INTERACTIONTYPECODEID", objInternal)

            objInternal = Me.MAILDATE
            returnValue.SetValueIfNotNull("MAILDATE", objInternal)

            objInternal = Me.COMMENT
            returnValue.SetValueIfNotNull("COMMENT", objInternal)

            objInternal = Me.LETTERTEMPLATEID
            returnValue.SetValueIfNotNull("LETTERTEMPLATEID", objInternal)

            objInternal = Me.UPLOADFILE
            returnValue.SetValueIfNotNull("UPLOADFILE", objInternal)

            objInternal = Me.INTERACTIONCATEGORYID
            returnValue.SetValueIfNotNull("INTERACTIONCATEGORYID", objInternal)

            objInternal = Me.INTERACTIONSUBCATEGORYID
            returnValue.SetValueIfNotNull("INTERACTIONSUBCATEGORYID", objInternal)

            Return returnValue
        End Function

        ''' <summary>
        ''' Routes the base-class hook through SetValues, so it inherits the Nothing guard and the
        ''' per-field rules above.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' One row of the ADDRESSES collection, filled per child item by the outer SetValues loop.
        ''' </summary>
        Public NotInheritable Class ADDRESSES_DATAITEM

            Public Property [ID] As Guid?

            Public Property [ADDRESSBLOCK] As String

            Public Property [CITY] As String

            Public Property [STATE] As String

            Public Property [POSTCODE] As String

            Public Property [FULLADDRESS] As String

            Public Property [COUNTRY] As String

            ''' <summary>
            ''' Unlike the outer SetValues, this has no Nothing guard and expects a real child item,
            ''' as the ADDRESSES loop supplies.
            ''' </summary>
            Friend Sub SetValues(dfi As DataFormItem)

                Dim dateInternal As Date?

                Dim guidInternal As Guid

                Dim objInternal As Object = Nothing
                Dim fieldInternal As DataFormFieldValue = Nothing
                Dim strInternal As String = Nothing

                ' As in the outer class, each output variable is reset before its lookup, and a
                ' missing field leaves its property unset.
                guidInternal = Nothing
                If (dfi.TryGetValueForPropertyAssignment("ID", guidInternal)) Then
                    Me.ID = guidInternal
                End If

                strInternal = Nothing
                If (dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", strInternal)) Then
                    Me.ADDRESSBLOCK = strInternal
                End If

                strInternal = Nothing
                If (dfi.TryGetValueForPropertyAssignment("CITY", strInternal)) Then
                    Me.CITY = strInternal
                End If

                strInternal = Nothing
                If (dfi.TryGetValueForPropertyAssignment("STATE", strInternal)) Then
                    Me.STATE = strInternal
                End If

                strInternal = Nothing
                If (dfi.TryGetValueForPropertyAssignment("POSTCODE", strInternal)) Then
                    Me.POSTCODE = strInternal
                End If

                strInternal = Nothing
                If (dfi.TryGetValueForPropertyAssignment("FULLADDRESS", strInternal)) Then
                    Me.FULLADDRESS = strInternal
                End If

                strInternal = Nothing
                If (dfi.TryGetValueForPropertyAssignment("COUNTRY", strInternal)) Then
                    Me.COUNTRY = strInternal
                End If

            End Sub

            ''' <summary>
            ''' Mirrors SetValues for the same seven fields; unset values are left out through the
            ''' same Nothing check.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem

                Dim returnValue As New DataFormItem()

                Dim objInternal As Object
                objInternal = Nothing

                objInternal = Me.ID
                returnValue.SetValueIfNotNull("ID", objInternal)

                objInternal = Me.ADDRESSBLOCK
                returnValue.SetValueIfNotNull("ADDRESSBLOCK", objInternal)

                objInternal = Me.CITY
                returnValue.SetValueIfNotNull("CITY", objInternal)

                objInternal = Me.STATE
                returnValue.SetValueIfNotNull("STATE", objInternal)

                objInternal = Me.POSTCODE
                returnValue.SetValueIfNotNull("POSTCODE", objInternal)

                objInternal = Me.FULLADDRESS
                returnValue.SetValueIfNotNull("FULLADDRESS", objInternal)

                objInternal = Me.COUNTRY
                returnValue.SetValueIfNotNull("COUNTRY", objInternal)

                Return returnValue
            End Function

        End Class

    End Class

End Namespace
