' Holds the field values of a relationship add form and moves them to and from the platform's
' DataFormItem key/value container. It also provides a shared entry point that builds and sends
' load requests for a second form. The data class is filled by one of its constructors or by
' SetValuesFromDataFormItem, and every one of these paths ends in SetValues. SetValues copies each
' field it finds in the item into a typed property and leaves absent fields at their defaults.
' ToDataFormItem goes the other way through BuildDataFormItemForSave, which writes a narrower set
' of fields than SetValues reads.
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Relationship
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipSpecificOrganizationToIndividualAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
    
    ''' <summary>
    ''' SetValues loads this field, but BuildDataFormItemForSave never writes it. The same holds for
    ''' CONSTITUENTTYPE, CONSTITUENTID, RECIPROCALCONSTITUENTID, RECIPROCALCONSTITUENTNAME and
    ''' RECIPROCALCONSTITUENTTYPE, so changes to these six do not reach a saved item.
    ''' </summary>
    Private _CONSTITUENTNAME As String
    
    Private _RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)
    
    Private _RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
    
    Private _RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
    
    ''' <summary>
    ''' The boolean flags start as False rather than empty. A fresh instance therefore passes
    ''' explicit False values to the save item unless a caller sets them to Nothing.
    ''' </summary>
    Private _ISCONTACT As New System.Nullable(Of Boolean)(false)
    
    Private _ISPRIMARYCONTACT As New System.Nullable(Of Boolean)(false)
    
    Private _CONTACTTYPECODEID As System.Nullable(Of System.Guid)
    
    ''' <summary>
    ''' Date here and DateTime on the property are the same type in Visual Basic, so the property
    ''' wraps this field without any conversion.
    ''' </summary>
    Private _STARTDATE As System.Nullable(Of Date)
    
    Private _ENDDATE As System.Nullable(Of Date)
    
    Private _POSITION As String
    
    Private _ISPRIMARYBUSINESS As New System.Nullable(Of Boolean)(false)
    
    Private _ISMATCHINGGIFTRELATIONSHIP As New System.Nullable(Of Boolean)(false)
    
    Private _CONSTITUENTTYPE As System.Nullable(Of Integer)
    
    Private _CONSTITUENTID As System.Nullable(Of System.Guid)
    
    Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As New System.Nullable(Of Boolean)(false)
    
    ''' <summary>
    ''' This field is a non-nullable Decimal that defaults to 100. A load that lacks the field
    ''' leaves it at 100, and BuildDataFormItemForSave always hands a non-Nothing value to the item.
    ''' </summary>
    Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
    
    Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As New System.Nullable(Of Boolean)(false)
    
    ''' <summary>
    ''' This field has the same default and save behavior as the primary match factor. A loaded
    ''' value replaces 100 only when the item holds a non-null entry.
    ''' </summary>
    Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
    
    Private _PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
    
    Private _RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
    
    Private _RECIPROCALCONSTITUENTNAME As String
    
    Private _RECIPROCALCONSTITUENTTYPE As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Leaves every field at its declared default: Nothing for ids, dates, names and types, False
    ''' for the flags, and 100 for both match factors.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills the instance from a load reply. When the reply or its DataFormItem is Nothing, the
    ''' instance keeps its defaults instead of failing.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
        MyBase.New
        If (Not (reply) Is Nothing)  AndAlso (Not (reply.DataFormItem) Is Nothing) Then
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub
    
    ''' <summary>
    ''' Passes the item straight to SetValues, which returns early on Nothing, so a Nothing item
    ''' yields an instance with default values.
    ''' </summary>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        MyBase.New
        Me.SetValues(dfi)
    End Sub
    
    ''' <summary>
    ''' Takes the item as XML text and hands it to SetValuesFromDataFormItem. The DataFormItem
    ''' overload in this class forwards to SetValues.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
    
    Public Property CONSTITUENTNAME() As String
        Get
            Return Me._CONSTITUENTNAME
        End Get
        Set
            Me._CONSTITUENTNAME = value
        End Set
    End Property
    
    Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of System.Guid)
        Get
            Return Me._RECIPROCALCONSTITUENTID
        End Get
        Set
            Me._RECIPROCALCONSTITUENTID = value
        End Set
    End Property
    
    Public Property RECIPROCALTYPECODEID() As System.Nullable(Of System.Guid)
        Get
            Return Me._RECIPROCALTYPECODEID
        End Get
        Set
            Me._RECIPROCALTYPECODEID = value
        End Set
    End Property
    
    Public Property RELATIONSHIPTYPECODEID() As System.Nullable(Of System.Guid)
        Get
            Return Me._RELATIONSHIPTYPECODEID
        End Get
        Set
            Me._RELATIONSHIPTYPECODEID = value
        End Set
    End Property
    
    Public Property ISCONTACT() As System.Nullable(Of Boolean)
        Get
            Return Me._ISCONTACT
        End Get
        Set
            Me._ISCONTACT = value
        End Set
    End Property
    
    Public Property ISPRIMARYCONTACT() As System.Nullable(Of Boolean)
        Get
            Return Me._ISPRIMARYCONTACT
        End Get
        Set
            Me._ISPRIMARYCONTACT = value
        End Set
    End Property
    
    Public Property CONTACTTYPECODEID() As System.Nullable(Of System.Guid)
        Get
            Return Me._CONTACTTYPECODEID
        End Get
        Set
            Me._CONTACTTYPECODEID = value
        End Set
    End Property
    
    Public Property STARTDATE() As System.Nullable(Of DateTime)
        Get
            Return Me._STARTDATE
        End Get
        Set
            Me._STARTDATE = value
        End Set
    End Property
    
    Public Property ENDDATE() As System.Nullable(Of DateTime)
        Get
            Return Me._ENDDATE
        End Get
        Set
            Me._ENDDATE = value
        End Set
    End Property
    
    Public Property POSITION() As String
        Get
            Return Me._POSITION
        End Get
        Set
            Me._POSITION = value
        End Set
    End Property
    
    Public Property ISPRIMARYBUSINESS() As System.Nullable(Of Boolean)
        Get
            Return Me._ISPRIMARYBUSINESS
        End Get
        Set
            Me._ISPRIMARYBUSINESS = value
        End Set
    End Property
    
    Public Property ISMATCHINGGIFTRELATIONSHIP() As System.Nullable(Of Boolean)
        Get
            Return Me._ISMATCHINGGIFTRELATIONSHIP
        End Get
        Set
            Me._ISMATCHINGGIFTRELATIONSHIP = value
        End Set
    End Property
    
    Public Property CONSTITUENTTYPE() As System.Nullable(Of Integer)
        Get
            Return Me._CONSTITUENTTYPE
        End Get
        Set
            Me._CONSTITUENTTYPE = value
        End Set
    End Property
    
    Public Property CONSTITUENTID() As System.Nullable(Of System.Guid)
        Get
            Return Me._CONSTITUENTID
        End Get
        Set
            Me._CONSTITUENTID = value
        End Set
    End Property
    
    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of Boolean)
        Get
            Return Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS
        End Get
        Set
            Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
        End Set
    End Property
    
    Public Property PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
        Get
            Return Me._PRIMARYSOFTCREDITMATCHFACTOR
        End Get
        Set
            Me._PRIMARYSOFTCREDITMATCHFACTOR = value
        End Set
    End Property
    
    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of Boolean)
        Get
            Return Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
        End Get
        Set
            Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
        End Set
    End Property
    
    Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
        Get
            Return Me._RECIPROCALSOFTCREDITMATCHFACTOR
        End Get
        Set
            Me._RECIPROCALSOFTCREDITMATCHFACTOR = value
        End Set
    End Property
    
    Public Property PRIMARYRECOGNITIONTYPECODEID() As System.Nullable(Of System.Guid)
        Get
            Return Me._PRIMARYRECOGNITIONTYPECODEID
        End Get
        Set
            Me._PRIMARYRECOGNITIONTYPECODEID = value
        End Set
    End Property
    
    Public Property RECIPROCALRECOGNITIONTYPECODEID() As System.Nullable(Of System.Guid)
        Get
            Return Me._RECIPROCALRECOGNITIONTYPECODEID
        End Get
        Set
            Me._RECIPROCALRECOGNITIONTYPECODEID = value
        End Set
    End Property
    
    Public Property RECIPROCALCONSTITUENTNAME() As String
        Get
            Return Me._RECIPROCALCONSTITUENTNAME
        End Get
        Set
            Me._RECIPROCALCONSTITUENTNAME = value
        End Set
    End Property
    
    Public Property RECIPROCALCONSTITUENTTYPE() As System.Nullable(Of Integer)
        Get
            Return Me._RECIPROCALCONSTITUENTTYPE
        End Get
        Set
            Me._RECIPROCALCONSTITUENTTYPE = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the SpecId of RelationshipSpecificOrganizationToIndividualAddForm, which identifies
    ''' the form definition these values belong to.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return RelationshipSpecificOrganizationToIndividualAddForm.SpecId
        End Get
    End Property
    
    ''' <summary>
    ''' Builds a new item from the current property values on each call. BuildDataFormItemForSave
    ''' decides which fields are included.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Return Me.BuildDataFormItemForSave
    End Function
    
    ''' <summary>
    ''' Copies each named field that is present in the item into its property. A field that is
    ''' missing, or that the lookup does not accept, leaves the property as it was. Calling this on
    ''' an instance that is already filled therefore merges the new values rather than replacing
    ''' everything.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        If (dfi Is Nothing) Then
            Return
        End If
        ' These scratch variables are used by the integer and decimal branches, which read raw
        ' field values because they need to handle strings and typed values differently.
        Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim value As Object = Nothing
        Dim strValue As String = Nothing
        
        '' string property: CONSTITUENTNAME
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", strValue) Then
            Me.CONSTITUENTNAME = strValue
        End If
        
        '' GUID property: RECIPROCALCONSTITUENTID
        Dim guidVal As System.Guid = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", guidVal) Then
            Me.RECIPROCALCONSTITUENTID = guidVal
        End If
        
        '' GUID property: RECIPROCALTYPECODEID
        guidVal = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", guidVal) Then
            Me.RECIPROCALTYPECODEID = guidVal
        End If
        
        '' GUID property: RELATIONSHIPTYPECODEID
        guidVal = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", guidVal) Then
            Me.RELATIONSHIPTYPECODEID = guidVal
        End If
        
        '' boolean property: ISCONTACT
        Dim b As Boolean = false
        ' If ISCONTACT is absent, the property stays False from its initializer, and a later save
        ' writes False.
        If dfi.TryGetValueForPropertyAssignment("ISCONTACT", b) Then
            Me.ISCONTACT = b
        End If
        
        '' boolean property: ISPRIMARYCONTACT
        b = false
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", b) Then
            Me.ISPRIMARYCONTACT = b
        End If
        
        '' GUID property: CONTACTTYPECODEID
        guidVal = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", guidVal) Then
            Me.CONTACTTYPECODEID = guidVal
        End If
        
        '' Date/Time property: STARTDATE
        Dim dateTimeValue As System.DateTime? = Nothing
        If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateTimeValue) Then
            Me.STARTDATE = dateTimeValue
        End If
        
        '' Date/Time property: ENDDATE
        dateTimeValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateTimeValue) Then
            Me.ENDDATE = dateTimeValue
        End If
        
        '' string property: POSITION
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("POSITION", strValue) Then
            Me.POSITION = strValue
        End If
        
        '' boolean property: ISPRIMARYBUSINESS
        b = false
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", b) Then
            Me.ISPRIMARYBUSINESS = b
        End If
        
        '' boolean property: ISMATCHINGGIFTRELATIONSHIP
        b = false
        If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", b) Then
            Me.ISMATCHINGGIFTRELATIONSHIP = b
        End If
        
        '' integer property: CONSTITUENTTYPE
        value = Nothing
        dfv = Nothing
        ' Integers are read raw. Nothing or DBNull leaves the property unchanged, a String goes
        ' through DataListStringValueToInt, and any other value is cast to Nullable(Of Int32).
        If dfi.TryGetValue("CONSTITUENTTYPE", dfv) Then
            If (Not (dfv) Is Nothing) Then
                value = dfv.Value
                If ((Not (value) Is Nothing) _
                            AndAlso (value IsNot DBNull.Value)) Then
                    If (TypeOf (value) Is String) Then
                        Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(value,String))
                    Else
                        Me.CONSTITUENTTYPE = CType(value,System.Nullable(Of System.Int32))
                    End If
                End If
            End If
        End If
        
        '' GUID property: CONSTITUENTID
        guidVal = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidVal) Then
            Me.CONSTITUENTID = guidVal
        End If
        
        '' boolean property: PRIMARYSOFTCREDITRELATIONSHIPEXISTS
        b = false
        If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", b) Then
            Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = b
        End If
        
        '' decimal property: PRIMARYSOFTCREDITMATCHFACTOR
        value = Nothing
        dfv = Nothing
        ' Example: a boxed Decimal 50 is cast and replaces the default 100, while a String value
        ' goes through DataListStringValueToDec instead. A missing, Nothing or DBNull entry keeps
        ' 100, which the save then writes back.
        If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", dfv) Then
            If (Not (dfv) Is Nothing) Then
                value = dfv.Value
                If ((Not (value) Is Nothing) _
                            AndAlso (value IsNot DBNull.Value)) Then
                    If (TypeOf (value) Is String) Then
                        Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(value,String))
                    Else
                        Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(value,System.Decimal)
                    End If
                End If
            End If
        End If
        
        '' boolean property: RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
        b = false
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", b) Then
            Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = b
        End If
        
        '' decimal property: RECIPROCALSOFTCREDITMATCHFACTOR
        value = Nothing
        dfv = Nothing
        ' Uses the same three-way handling as the primary factor, so when the item has no entry
        ' the reciprocal factor stays at 100.
        If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", dfv) Then
            If (Not (dfv) Is Nothing) Then
                value = dfv.Value
                If ((Not (value) Is Nothing) _
                            AndAlso (value IsNot DBNull.Value)) Then
                    If (TypeOf (value) Is String) Then
                        Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(value,String))
                    Else
                        Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(value,System.Decimal)
                    End If
                End If
            End If
        End If
        
        '' GUID property: PRIMARYRECOGNITIONTYPECODEID
        guidVal = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", guidVal) Then
            Me.PRIMARYRECOGNITIONTYPECODEID = guidVal
        End If
        
        '' GUID property: RECIPROCALRECOGNITIONTYPECODEID
        guidVal = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", guidVal) Then
            Me.RECIPROCALRECOGNITIONTYPECODEID = guidVal
        End If
        
        '' string property: RECIPROCALCONSTITUENTNAME
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", strValue) Then
            Me.RECIPROCALCONSTITUENTNAME = strValue
        End If
        
        '' integer property: RECIPROCALCONSTITUENTTYPE
        value = Nothing
        dfv = Nothing
        ' Handled like CONSTITUENTTYPE. The save path leaves this value out.
        If dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", dfv) Then
            If (Not (dfv) Is Nothing) Then
                value = dfv.Value
                If ((Not (value) Is Nothing) _
                            AndAlso (value IsNot DBNull.Value)) Then
                    If (TypeOf (value) Is String) Then
                        Me.RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(value,String))
                    Else
                        Me.RECIPROCALCONSTITUENTTYPE = CType(value,System.Nullable(Of System.Int32))
                    End If
                End If
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Writes sixteen fields, starting at RECIPROCALTYPECODEID. It skips the name, id and type
    ''' fields that SetValues reads.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim retVal As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New  Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
        ' Each value is boxed into obj. Boxing a Nullable with no value gives Nothing, so unset
        ' ids, dates and flags reach SetValueIfNotNull as Nothing.
        Dim obj As Object = Nothing
        
        '' save GUID: RECIPROCALTYPECODEID
        obj = Me.RECIPROCALTYPECODEID
        retVal.SetValueIfNotNull("RECIPROCALTYPECODEID", obj)
        
        '' save GUID: RELATIONSHIPTYPECODEID
        obj = Me.RELATIONSHIPTYPECODEID
        retVal.SetValueIfNotNull("RELATIONSHIPTYPECODEID", obj)
        
        '' save boolean: ISCONTACT
        obj = Me.ISCONTACT
        retVal.SetValueIfNotNull("ISCONTACT", obj)
        
        '' save boolean: ISPRIMARYCONTACT
        obj = Me.ISPRIMARYCONTACT
        retVal.SetValueIfNotNull("ISPRIMARYCONTACT", obj)
        
        '' save GUID: CONTACTTYPECODEID
        obj = Me.CONTACTTYPECODEID
        retVal.SetValueIfNotNull("CONTACTTYPECODEID", obj)
        
        '' save date/time: STARTDATE
        obj = Me.STARTDATE
        retVal.SetValueIfNotNull("STARTDATE", obj)
        
        '' save date/time: ENDDATE
        obj = Me.ENDDATE
        retVal.SetValueIfNotNull("ENDDATE", obj)
        
        '' save string: POSITION
        obj = Me.POSITION
        ' POSITION is a String, so an unset position is already Nothing when it reaches
        ' SetValueIfNotNull.
        retVal.SetValueIfNotNull("POSITION", obj)
        
        '' save boolean: ISPRIMARYBUSINESS
        obj = Me.ISPRIMARYBUSINESS
        retVal.SetValueIfNotNull("ISPRIMARYBUSINESS", obj)
        
        '' save boolean: ISMATCHINGGIFTRELATIONSHIP
        obj = Me.ISMATCHINGGIFTRELATIONSHIP
        retVal.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", obj)
        
        '' save boolean: PRIMARYSOFTCREDITRELATIONSHIPEXISTS
        obj = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
        retVal.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", obj)
        
        '' save decimal: PRIMARYSOFTCREDITMATCHFACTOR
        obj = Me.PRIMARYSOFTCREDITMATCHFACTOR
        ' A Decimal always boxes to a real value, so this factor is passed on every save, as 100
        ' if it was never changed.
        retVal.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", obj)
        
        '' save boolean: RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
        obj = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
        retVal.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", obj)
        
        '' save decimal: RECIPROCALSOFTCREDITMATCHFACTOR
        obj = Me.RECIPROCALSOFTCREDITMATCHFACTOR
        retVal.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", obj)
        
        '' save GUID: PRIMARYRECOGNITIONTYPECODEID
        obj = Me.PRIMARYRECOGNITIONTYPECODEID
        retVal.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", obj)
        
        '' save GUID: RECIPROCALRECOGNITIONTYPECODEID
        obj = Me.RECIPROCALRECOGNITIONTYPECODEID
        retVal.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", obj)
        ' A fresh item is returned on each call, so later property edits do not change an item
        ' that was already returned.
        Return retVal
    End Function
    
    ''' <summary>
    ''' Overrides the base entry point so that any caller holding an AddFormData fills this class
    ''' through the same SetValues path.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub
End Class

''' <summary>
''' A shared-only gateway that builds and sends load requests returning
''' StudentToIndividualRelationshipAddDataFormData. It keeps no per-instance state.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class StudentToIndividualRelationshipAddDataForm
    
    ''' <summary>
    ''' This shared, read-only value is what CreateLoadRequest passes to DataFormServices to select
    ''' the form.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid
    
    ''' <summary>
    ''' The constructor is private so the class cannot be instantiated; callers use its shared
    ''' members instead.
    ''' </summary>
    Private Sub New()
        MyBase.New
    End Sub
    
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return StudentToIndividualRelationshipAddDataForm._specId
        End Get
    End Property
    
    ''' <summary>
    ''' Only builds the request. A caller can adjust it, for example by setting ContextRecordID,
    ''' before passing it to the request overload of LoadData.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As  Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, StudentToIndividualRelationshipAddDataForm._specId)
    End Function
    
    ''' <summary>
    ''' A convenience path that builds a request, sets the context record id, and then reuses the
    ''' request overload, so both paths load the same way.
    ''' </summary>
    Public Shared Overloads Function LoadData(ByVal provider As  Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As StudentToIndividualRelationshipAddDataFormData
        Dim request As  Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = StudentToIndividualRelationshipAddDataForm.CreateLoadRequest(provider)
        
        request.ContextRecordID = contextRecordId
        Return StudentToIndividualRelationshipAddDataForm.LoadData(provider, request)
    End Function
    
    ''' <summary>
    ''' Sends the request through DataFormServices.GetFormData and returns the typed form data it
    ''' produces. Any request settings made by the caller are kept.
    ''' </summary>
    Public Shared Overloads Function LoadData(ByVal provider As  Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As StudentToIndividualRelationshipAddDataFormData
        Return DataFormServices.GetFormData(Of StudentToIndividualRelationshipAddDataFormData)(provider, request)
    End Function
End Class
End Namespace
