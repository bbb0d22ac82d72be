' Holds the field values of two student relationship add forms as typed properties and converts
' them to and from the DataFormItem that the web API exchanges. Each data class fills itself
' through SetValues, which is reached from the reply and DataFormItem constructors and from the
' SetValuesFromDataFormItem override. ToDataFormItem goes through BuildDataFormItemForSave to
' produce the item to save. Both data classes carry the same fields, except that
' ISEMERGENCYCONTACT appears in the individual variant alone.
' StudentToStudentRelationshipAddDataForm builds load requests keyed by its spec id and has
' DataFormServices return a populated StudentToStudentRelationshipAddDataFormData.
#Region "Namespace imports"

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Microsoft.VisualBasic ' Compiler Keywords

#End Region

#Region "FormData classes"
Namespace AddForms.Relationship

    ''' <summary>
    ''' Form data for adding a relationship from a student to an individual. It is sealed, so
    ''' changes belong here rather than in a subclass. It hooks into AddFormData by overriding
    ''' DataFormInstanceID, ToDataFormItem and SetValuesFromDataFormItem.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
     Public NotInheritable Class StudentToIndividualRelationshipAddDataFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData


        ''' <summary>
        ''' Leaves every property at its field initializer: ISSPOUSE, COPYPRIMARYINFORMATION, both
        ''' SKIP flags and ISEMERGENCYCONTACT start False, and everything else, HASSPOUSE included,
        ''' starts as Nothing.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Used with the reply of a load call. A Nothing reply, or a reply without a DataFormItem,
        ''' leaves every property at its default.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Passing Nothing is harmless, because SetValues returns at once on a null item and the
        ''' defaults stay in place.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            SetValues(dfi)
        End Sub

        ''' <summary>
        ''' This String overload of SetValuesFromDataFormItem is inherited from AddFormData, since
        ''' this class overrides only the DataFormItem overload.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub


        ''' <summary>
        ''' SetValues fills this on load, but BuildDataFormItemForSave does not write it, so a value
        ''' assigned here does not reach the saved item.
        ''' </summary>
        Private _CONSTITUENTNAME As String
        Public Property CONSTITUENTNAME() As String
            Get
                Return _CONSTITUENTNAME
            End Get
            Set(ByVal Value As String)
                _CONSTITUENTNAME = Value
            End Set
        End Property

        ''' <summary>
        ''' Nothing means no value. When saved, a Nullable without a value boxes to a null
        ''' reference, and that reference is what SetValueIfNotNull receives.
        ''' </summary>
        Private _RECIPROCALCONSTITUENTID As System.Nullable(Of Guid)
        Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of Guid)
            Get
                Return _RECIPROCALCONSTITUENTID
            End Get
            Set(ByVal Value As System.Nullable(Of Guid))
                _RECIPROCALCONSTITUENTID = Value
            End Set
        End Property

        Private _RECIPROCALTYPECODEID As System.Nullable(Of Guid)
        Public Property RECIPROCALTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _RECIPROCALTYPECODEID
            End Get
            Set(ByVal Value As System.Nullable(Of Guid))
                _RECIPROCALTYPECODEID = Value
            End Set
        End Property

        Private _RELATIONSHIPTYPECODEID As System.Nullable(Of Guid)
        Public Property RELATIONSHIPTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal Value As System.Nullable(Of Guid))
                _RELATIONSHIPTYPECODEID = Value
            End Set
        End Property

        ''' <summary>
        ''' Starts as False rather than Nothing, so a freshly constructed instance already has a
        ''' value here when ToDataFormItem boxes it.
        ''' </summary>
        Private _ISSPOUSE As Nullable(Of Boolean) = False
        Public Property ISSPOUSE() As Nullable(Of Boolean)
            Get
                Return _ISSPOUSE
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                _ISSPOUSE = Value
            End Set
        End Property

        Private _COPYPRIMARYINFORMATION As Nullable(Of Boolean) = False
        Public Property COPYPRIMARYINFORMATION() As Nullable(Of Boolean)
            Get
                Return _COPYPRIMARYINFORMATION
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                _COPYPRIMARYINFORMATION = Value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other flags this starts as Nothing, and like CONSTITUENTNAME it is loaded but
        ''' left out of the save item.
        ''' </summary>
        Private _HASSPOUSE As Nullable(Of Boolean)
        Public Property HASSPOUSE() As Nullable(Of Boolean)
            Get
                Return _HASSPOUSE
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                _HASSPOUSE = Value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to False like the other save flags; SetValues overwrites it only when the
        ''' loaded item supplies the key.
        ''' </summary>
        Private _SKIP_ADDING_SECURITYGROUPS As Nullable(Of Boolean) = False
        Public Property SKIP_ADDING_SECURITYGROUPS() As Nullable(Of Boolean)
            Get
                Return _SKIP_ADDING_SECURITYGROUPS
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                _SKIP_ADDING_SECURITYGROUPS = Value
            End Set
        End Property

        Private _SKIP_ADDING_SITES As Nullable(Of Boolean) = False
        Public Property SKIP_ADDING_SITES() As Nullable(Of Boolean)
            Get
                Return _SKIP_ADDING_SITES
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                _SKIP_ADDING_SITES = Value
            End Set
        End Property

        Private _COMMENTS As String
        Public Property COMMENTS() As String
            Get
                Return _COMMENTS
            End Get
            Set(ByVal Value As String)
                _COMMENTS = Value
            End Set
        End Property

        ''' <summary>
        ''' Option-set value held as an integer. SetValues accepts it either as a number or as a
        ''' string converted by DataListStringValueToInt, and the save item does not include it.
        ''' </summary>
        Private _CONSTITUENTTYPE As System.Nullable(Of Int32)
        Public Property CONSTITUENTTYPE() As System.Nullable(Of Int32)
            Get
                Return _CONSTITUENTTYPE
            End Get
            Set(ByVal Value As System.Nullable(Of Int32))
                _CONSTITUENTTYPE = Value
            End Set
        End Property

        ''' <summary>
        ''' Loaded by the same rules as CONSTITUENTTYPE and likewise not saved.
        ''' </summary>
        Private _RECIPROCALCONSTITUENTTYPE As System.Nullable(Of Int32)
        Public Property RECIPROCALCONSTITUENTTYPE() As System.Nullable(Of Int32)
            Get
                Return _RECIPROCALCONSTITUENTTYPE
            End Get
            Set(ByVal Value As System.Nullable(Of Int32))
                _RECIPROCALCONSTITUENTTYPE = Value
            End Set
        End Property

        ''' <summary>
        ''' Present only in the student-to-individual variant; it defaults to False and is loaded
        ''' and saved like ISSPOUSE.
        ''' </summary>
        Private _ISEMERGENCYCONTACT As Nullable(Of Boolean) = False
        Public Property ISEMERGENCYCONTACT() As Nullable(Of Boolean)
            Get
                Return _ISEMERGENCYCONTACT
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                _ISEMERGENCYCONTACT = Value
            End Set
        End Property

        ''' <summary>
        ''' The form instance id is the SpecId of StudentToIndividualRelationshipAddDataForm, so
        ''' this data and that class must name the same spec.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return StudentToIndividualRelationshipAddDataForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Builds a new DataFormItem from the current property values on each call.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Copies each known key from the item into its property, field by field. A key the item
        ''' lacks leaves that property as it was, so calling this on a filled object merges rather
        ''' than resets. A Nothing item returns before anything changes.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)

            If (dfi Is Nothing) Then Return

            Dim optionSetValue As Object = Nothing


            Dim dffv As DataFormFieldValue = Nothing
            Dim strValue As String
            Dim guidValue As System.Guid
            strValue = Nothing
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", strValue) Then
                Me.CONSTITUENTNAME = strValue
            End If

            guidValue = System.Guid.Empty
            ' A successful lookup always gives the Nullable a value; a missing key leaves it as it
            ' was rather than setting it to Nothing.
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", guidValue) Then
                Me.RECIPROCALCONSTITUENTID = guidValue
            End If

            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", guidValue) Then
                Me.RECIPROCALTYPECODEID = guidValue
            End If

            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", guidValue) Then
                Me.RELATIONSHIPTYPECODEID = guidValue
            End If

            ' All Boolean keys share this one temporary, which is set back to False before each
            ' lookup.
            Dim boolValue As Boolean
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISSPOUSE", boolValue) Then
                Me.ISSPOUSE = boolValue
            End If

            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("COPYPRIMARYINFORMATION", boolValue) Then
                Me.COPYPRIMARYINFORMATION = boolValue
            End If

            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", boolValue) Then
                Me.HASSPOUSE = boolValue
            End If

            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", boolValue) Then
                Me.SKIP_ADDING_SECURITYGROUPS = boolValue
            End If

            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", boolValue) Then
                Me.SKIP_ADDING_SITES = boolValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENTS", strValue) Then
                Me.COMMENTS = strValue
            End If


            ' Option-set keys are read with TryGetValue, because the raw DataFormFieldValue must
            ' be inspected: its Value may be a string, a number, Nothing or DBNull.
            optionSetValue = Nothing
            dffv = Nothing
            If dfi.TryGetValue("CONSTITUENTTYPE", dffv) Then
                If Not dffv Is Nothing Then
                    optionSetValue = dffv.Value
                    ' Nothing and DBNull both leave CONSTITUENTTYPE unchanged instead of clearing
                    ' it.
                    If Not optionSetValue Is Nothing AndAlso Not optionSetValue Is System.DBNull.Value Then
                        ' A string goes through DataListStringValueToInt. Any other value is cast
                        ' straight to Nullable(Of Int32), so a boxed Int32 of 2 becomes 2.
                        If TypeOf optionSetValue Is String Then
                            Me.CONSTITUENTTYPE = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(optionSetValue, String))
                        Else
                            Me.CONSTITUENTTYPE = CType(optionSetValue, System.Nullable(Of Int32))
                        End If
                    End If
                End If
            End If

            optionSetValue = Nothing
            dffv = Nothing
            ' Same handling as CONSTITUENTTYPE: a string is converted, a number is cast, and
            ' Nothing or DBNull are ignored.
            If dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", dffv) Then
                If Not dffv Is Nothing Then
                    optionSetValue = dffv.Value
                    If Not optionSetValue Is Nothing AndAlso Not optionSetValue Is System.DBNull.Value Then
                        If TypeOf optionSetValue Is String Then
                            Me.RECIPROCALCONSTITUENTTYPE = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(optionSetValue, String))
                        Else
                            Me.RECIPROCALCONSTITUENTTYPE = CType(optionSetValue, System.Nullable(Of Int32))
                        End If
                    End If
                End If
            End If

            ' The emergency-contact flag is read last, with the same reset-then-lookup pattern as
            ' the other Booleans.
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISEMERGENCYCONTACT", boolValue) Then
                Me.ISEMERGENCYCONTACT = boolValue
            End If

        End Sub 'end set values

        ''' <summary>
        ''' Writes only the editable fields, leaving out CONSTITUENTNAME, HASSPOUSE and both
        ''' constituent types. Each property is boxed into value first, so a Nullable without a
        ''' value arrives as Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()

            Dim value As Object = Nothing
            value = Me.RECIPROCALCONSTITUENTID
            dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", value)

            value = Me.RECIPROCALTYPECODEID
            dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", value)

            value = Me.RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", value)

            value = Me.ISSPOUSE
            dfi.SetValueIfNotNull("ISSPOUSE", value)

            value = Me.COPYPRIMARYINFORMATION
            dfi.SetValueIfNotNull("COPYPRIMARYINFORMATION", value)

            value = Me.SKIP_ADDING_SECURITYGROUPS
            dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", value)

            value = Me.SKIP_ADDING_SITES
            dfi.SetValueIfNotNull("SKIP_ADDING_SITES", value)

            ' An empty string is still a non-null reference, so an empty comment is passed on,
            ' unlike a Nothing comment.
            value = Me.COMMENTS
            dfi.SetValueIfNotNull("COMMENTS", value)

            value = Me.ISEMERGENCYCONTACT
            dfi.SetValueIfNotNull("ISEMERGENCYCONTACT", value)

            Return dfi
        End Function

        ''' <summary>
        ''' Routes the base-class entry point to SetValues, so loading by item behaves exactly like
        ''' the DataFormItem constructor.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class   'end class

    ''' <summary>
    ''' Student-to-student counterpart of the class above, with the same fields, defaults, loading
    ''' and saving, minus ISEMERGENCYCONTACT.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
     Public NotInheritable Class StudentToStudentRelationshipAddDataFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData


        ''' <summary>
        ''' Leaves the flags at their False initializers, with HASSPOUSE and every other property at
        ''' Nothing.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Constructor called through DataFormServices.GetFormData in
        ''' StudentToStudentRelationshipAddDataForm.LoadData. A missing reply or item keeps the
        ''' defaults.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' A Nothing item is ignored by SetValues.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Uses the String overload of SetValuesFromDataFormItem inherited from AddFormData.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub


        ''' <summary>
        ''' Loaded but not saved, as in the individual variant.
        ''' </summary>
        Private _CONSTITUENTNAME As String
        Public Property CONSTITUENTNAME() As String
            Get
                Return _CONSTITUENTNAME
            End Get
            Set(ByVal Value As String)
                _CONSTITUENTNAME = Value
            End Set
        End Property

        Private _RECIPROCALCONSTITUENTID As System.Nullable(Of Guid)
        Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of Guid)
            Get
                Return _RECIPROCALCONSTITUENTID
            End Get
            Set(ByVal Value As System.Nullable(Of Guid))
                _RECIPROCALCONSTITUENTID = Value
            End Set
        End Property

        Private _RECIPROCALTYPECODEID As System.Nullable(Of Guid)
        Public Property RECIPROCALTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _RECIPROCALTYPECODEID
            End Get
            Set(ByVal Value As System.Nullable(Of Guid))
                _RECIPROCALTYPECODEID = Value
            End Set
        End Property

        Private _RELATIONSHIPTYPECODEID As System.Nullable(Of Guid)
        Public Property RELATIONSHIPTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal Value As System.Nullable(Of Guid))
                _RELATIONSHIPTYPECODEID = Value
            End Set
        End Property

        Private _ISSPOUSE As Nullable(Of Boolean) = False
        Public Property ISSPOUSE() As Nullable(Of Boolean)
            Get
                Return _ISSPOUSE
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                _ISSPOUSE = Value
            End Set
        End Property

        Private _COPYPRIMARYINFORMATION As Nullable(Of Boolean) = False
        Public Property COPYPRIMARYINFORMATION() As Nullable(Of Boolean)
            Get
                Return _COPYPRIMARYINFORMATION
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                _COPYPRIMARYINFORMATION = Value
            End Set
        End Property

        Private _HASSPOUSE As Nullable(Of Boolean)
        Public Property HASSPOUSE() As Nullable(Of Boolean)
            Get
                Return _HASSPOUSE
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                _HASSPOUSE = Value
            End Set
        End Property

        Private _SKIP_ADDING_SECURITYGROUPS As Nullable(Of Boolean) = False
        Public Property SKIP_ADDING_SECURITYGROUPS() As Nullable(Of Boolean)
            Get
                Return _SKIP_ADDING_SECURITYGROUPS
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                _SKIP_ADDING_SECURITYGROUPS = Value
            End Set
        End Property

        Private _SKIP_ADDING_SITES As Nullable(Of Boolean) = False
        Public Property SKIP_ADDING_SITES() As Nullable(Of Boolean)
            Get
                Return _SKIP_ADDING_SITES
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                _SKIP_ADDING_SITES = Value
            End Set
        End Property

        Private _COMMENTS As String
        Public Property COMMENTS() As String
            Get
                Return _COMMENTS
            End Get
            Set(ByVal Value As String)
                _COMMENTS = Value
            End Set
        End Property

        ''' <summary>
        ''' Option-set integer loaded from either a string or a number, and not included in the save
        ''' item.
        ''' </summary>
        Private _CONSTITUENTTYPE As System.Nullable(Of Int32)
        Public Property CONSTITUENTTYPE() As System.Nullable(Of Int32)
            Get
                Return _CONSTITUENTTYPE
            End Get
            Set(ByVal Value As System.Nullable(Of Int32))
                _CONSTITUENTTYPE = Value
            End Set
        End Property

        Private _RECIPROCALCONSTITUENTTYPE As System.Nullable(Of Int32)
        Public Property RECIPROCALCONSTITUENTTYPE() As System.Nullable(Of Int32)
            Get
                Return _RECIPROCALCONSTITUENTTYPE
            End Get
            Set(ByVal Value As System.Nullable(Of Int32))
                _RECIPROCALCONSTITUENTTYPE = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns StudentToStudentRelationshipAddDataForm.SpecId, the same id that class puts on
        ''' its load requests, so loading and saving refer to one spec.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return StudentToStudentRelationshipAddDataForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Same key-by-key merge as the individual variant. Missing keys, and Nothing or DBNull
        ''' option values, leave properties unchanged.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)

            If (dfi Is Nothing) Then Return

            Dim optionSetValue As Object = Nothing


            Dim dffv As DataFormFieldValue = Nothing
            Dim strValue As String
            Dim guidValue As System.Guid
            strValue = Nothing
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", strValue) Then
                Me.CONSTITUENTNAME = strValue
            End If

            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", guidValue) Then
                Me.RECIPROCALCONSTITUENTID = guidValue
            End If

            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", guidValue) Then
                Me.RECIPROCALTYPECODEID = guidValue
            End If

            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", guidValue) Then
                Me.RELATIONSHIPTYPECODEID = guidValue
            End If

            Dim boolValue As Boolean
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISSPOUSE", boolValue) Then
                Me.ISSPOUSE = boolValue
            End If

            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("COPYPRIMARYINFORMATION", boolValue) Then
                Me.COPYPRIMARYINFORMATION = boolValue
            End If

            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", boolValue) Then
                Me.HASSPOUSE = boolValue
            End If

            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", boolValue) Then
                Me.SKIP_ADDING_SECURITYGROUPS = boolValue
            End If

            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", boolValue) Then
                Me.SKIP_ADDING_SITES = boolValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENTS", strValue) Then
                Me.COMMENTS = strValue
            End If


            optionSetValue = Nothing
            dffv = Nothing
            If dfi.TryGetValue("CONSTITUENTTYPE", dffv) Then
                If Not dffv Is Nothing Then
                    optionSetValue = dffv.Value
                    ' Nothing and DBNull are skipped here, so the earlier value of CONSTITUENTTYPE
                    ' survives.
                    If Not optionSetValue Is Nothing AndAlso Not optionSetValue Is System.DBNull.Value Then
                        If TypeOf optionSetValue Is String Then
                            Me.CONSTITUENTTYPE = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(optionSetValue, String))
                        Else
                            Me.CONSTITUENTTYPE = CType(optionSetValue, System.Nullable(Of Int32))
                        End If
                    End If
                End If
            End If

            optionSetValue = Nothing
            dffv = Nothing
            If dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", dffv) Then
                If Not dffv Is Nothing Then
                    optionSetValue = dffv.Value
                    If Not optionSetValue Is Nothing AndAlso Not optionSetValue Is System.DBNull.Value Then
                        If TypeOf optionSetValue Is String Then
                            Me.RECIPROCALCONSTITUENTTYPE = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(optionSetValue, String))
                        Else
                            Me.RECIPROCALCONSTITUENTTYPE = CType(optionSetValue, System.Nullable(Of Int32))
                        End If
                    End If
                End If
            End If

        End Sub 'end set values

        ''' <summary>
        ''' Same save set as the individual variant, without ISEMERGENCYCONTACT: the name, HASSPOUSE
        ''' and the constituent types stay load-only.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()

            Dim value As Object = Nothing
            value = Me.RECIPROCALCONSTITUENTID
            dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", value)

            value = Me.RECIPROCALTYPECODEID
            dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", value)

            value = Me.RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", value)

            value = Me.ISSPOUSE
            dfi.SetValueIfNotNull("ISSPOUSE", value)

            value = Me.COPYPRIMARYINFORMATION
            dfi.SetValueIfNotNull("COPYPRIMARYINFORMATION", value)

            value = Me.SKIP_ADDING_SECURITYGROUPS
            dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", value)

            value = Me.SKIP_ADDING_SITES
            dfi.SetValueIfNotNull("SKIP_ADDING_SITES", value)

            value = Me.COMMENTS
            dfi.SetValueIfNotNull("COMMENTS", value)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class   'end class

    ''' <summary>
    ''' Shared entry point for loading student-to-student form data; the private constructor
    ''' prevents instances.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class StudentToStudentRelationshipAddDataForm
        ''' <summary>
        ''' Shared id put on every load request this class creates and exposed through SpecId.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Builds a request bound to this form's spec id, which callers can adjust (for example by
        ''' setting ContextRecordID) before passing it to LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function 'create load request

        ''' <summary>
        ''' Convenience overload that stores contextRecordId on a new request as given, without
        ''' parsing it, then delegates to the request overload.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As StudentToStudentRelationshipAddDataFormData
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)

            request.ContextRecordID = contextRecordId

            Return LoadData(provider, request)
            End Function 'load data


        ''' <summary>
        ''' DataFormServices performs the load and returns the typed data. There is no Try block
        ''' here, so exceptions from GetFormData reach the caller.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As StudentToStudentRelationshipAddDataFormData
    
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of StudentToStudentRelationshipAddDataFormData)(provider, request)
            End Function 'load form data
    End Class 'end class
End Namespace
#End Region
