' Holds the values of an add form that relates one individual record to another, and converts them
' to and from a DataFormItem. Loading goes from the constructors or SetValuesFromDataFormItem into
' SetValues, which copies each named field found in the item into its property. Saving goes
' through ToDataFormItem into BuildDataFormItemForSave, which writes nine of the fields to a new
' item. CONSTITUENTNAME, HASSPOUSE, CONSTITUENTTYPE, RECIPROCALCONSTITUENTTYPE and ISSTUDENT are
' read on load but not written on save. The properties are plain wrappers over the private fields
' at the end of the class, some of which start as False.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Relationship
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualRecordToIndividualRelationshipAddDataFormData
    Inherits AddFormData

#Region " Constructors "

    ''' <summary>
    ''' Initializes a new instance of the <see cref="IndividualRecordToIndividualRelationshipAddDataFormData" /> class.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="IndividualRecordToIndividualRelationshipAddDataFormData" /> class, from the data form
    ''' load service results.  Request object contains necessary values to load data.
    ''' </summary>
    ''' <param name="reply">The service response object.</param>
    ''' <param name="request">The service request object.</param>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
        MyBase.New()
        ' If the reply or its item is missing, the instance keeps its field defaults and no
        ' exception is raised.
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="IndividualRecordToIndividualRelationshipAddDataFormData" /> class, from the data form
    ''' item object provided.
    ''' </summary>
    ''' <param name="dfi">A data form item object to be used to populate form
    ''' data.</param>
    Public Sub New(ByVal dfi As DataFormItem)
        MyBase.New()
        ' SetValues returns at once when the item is Nothing, so this constructor then leaves
        ' every field at its default.
        Me.SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="IndividualRecordToIndividualRelationshipAddDataFormData" /> class, from the data form
    ''' item XML provided.
    ''' </summary>
    ''' <param name="dataFormItemXml">A string containing data form item XML
    ''' used to populate form data.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New()
        ' The XML string goes to the base class rather than straight to SetValues.
        MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

    ''' <summary>
    ''' Filled by SetValues when the item has the field, but BuildDataFormItemForSave never writes
    ''' it.
    ''' </summary>
    Public Property CONSTITUENTNAME As String
        Get
            Return _CONSTITUENTNAME
        End Get
        Set(value As String)
            _CONSTITUENTNAME = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing here means no reciprocal constituent was chosen, and the field is then left out of
    ''' the saved item.
    ''' </summary>
    Public Property RECIPROCALCONSTITUENTID As System.Nullable(Of Guid)
        Get
            Return _RECIPROCALCONSTITUENTID
        End Get
        Set(value As System.Nullable(Of Guid))
            _RECIPROCALCONSTITUENTID = value
        End Set
    End Property

    Public Property RECIPROCALTYPECODEID As System.Nullable(Of Guid)
        Get
            Return _RECIPROCALTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _RECIPROCALTYPECODEID = value
        End Set
    End Property

    Public Property RELATIONSHIPTYPECODEID As System.Nullable(Of Guid)
        Get
            Return _RELATIONSHIPTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _RELATIONSHIPTYPECODEID = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as False rather than Nothing, so a new instance has a non-null value on save even if
    ''' it is never set.
    ''' </summary>
    Public Property ISSPOUSE As System.Nullable(Of Boolean)
        Get
            Return _ISSPOUSE
        End Get
        Set(value As System.Nullable(Of Boolean))
            _ISSPOUSE = value
        End Set
    End Property

    ''' <summary>
    ''' Checking the checkbox will copy primary constituent's phones, addresses, and email addresses.
    ''' </summary>
    Public Property COPYPRIMARYINFORMATION As System.Nullable(Of Boolean)
        Get
            Return _COPYPRIMARYINFORMATION
        End Get
        Set(value As System.Nullable(Of Boolean))
            _COPYPRIMARYINFORMATION = value
        End Set
    End Property

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until a load supplies it. It is not part of the
    ''' saved item.
    ''' </summary>
    Public Property HASSPOUSE As System.Nullable(Of Boolean)
        Get
            Return _HASSPOUSE
        End Get
        Set(value As System.Nullable(Of Boolean))
            _HASSPOUSE = value
        End Set
    End Property

    Public Property SKIP_ADDING_SECURITYGROUPS As System.Nullable(Of Boolean)
        Get
            Return _SKIP_ADDING_SECURITYGROUPS
        End Get
        Set(value As System.Nullable(Of Boolean))
            _SKIP_ADDING_SECURITYGROUPS = value
        End Set
    End Property

    Public Property SKIP_ADDING_SITES As System.Nullable(Of Boolean)
        Get
            Return _SKIP_ADDING_SITES
        End Get
        Set(value As System.Nullable(Of Boolean))
            _SKIP_ADDING_SITES = value
        End Set
    End Property

    ''' <summary>
    ''' Comment for the current relationship.
    ''' </summary>
    Public Property COMMENTS As String
        Get
            Return _COMMENTS
        End Get
        Set(value As String)
            _COMMENTS = value
        End Set
    End Property

    ''' <summary>
    ''' Loaded by its own branch in SetValues that accepts either a string or a numeric value. It is
    ''' not written on save.
    ''' </summary>
    Public Property CONSTITUENTTYPE As System.Nullable(Of Integer)
        Get
            Return _CONSTITUENTTYPE
        End Get
        Set(value As System.Nullable(Of Integer))
            _CONSTITUENTTYPE = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same string-or-number load rule as CONSTITUENTTYPE and is likewise not saved.
    ''' </summary>
    Public Property RECIPROCALCONSTITUENTTYPE As System.Nullable(Of Integer)
        Get
            Return _RECIPROCALCONSTITUENTTYPE
        End Get
        Set(value As System.Nullable(Of Integer))
            _RECIPROCALCONSTITUENTTYPE = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as Nothing, is filled only by loading, and is not written on save.
    ''' </summary>
    Public Property ISSTUDENT As System.Nullable(Of Boolean)
        Get
            Return _ISSTUDENT
        End Get
        Set(value As System.Nullable(Of Boolean))
            _ISSTUDENT = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as False and is the last field written by BuildDataFormItemForSave.
    ''' </summary>
    Public Property ISEMERGENCYCONTACT As System.Nullable(Of Boolean)
        Get
            Return _ISEMERGENCYCONTACT
        End Get
        Set(value As System.Nullable(Of Boolean))
            _ISEMERGENCYCONTACT = value
        End Set
    End Property

    ''' <summary>
    ''' Data form spec id contained by this form data set.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            ' Returns the static SpecId of the matching add form, so every instance reports the
            ' same id whatever its field values.
            Return IndividualRecordToIndividualRelationshipAddDataForm.SpecId
        End Get
    End Property

#Region " Methods "

    Public Overrides Function ToDataFormItem() As DataFormItem
        ' Builds a new item on each call, so changes made to the returned item do not flow back
        ' into this instance.
        Return Me.BuildDataFormItemForSave
    End Function

    Friend Sub SetValues(ByVal dfi As DataFormItem)

        ' A null item leaves every property unchanged.
        If dfi Is Nothing Then Return
        Dim dffv As DataFormFieldValue
        Dim boolValue As Boolean
        Dim guidValue As Guid
        Dim stringValue As String
        Dim objValue As Object ' object value
        Dim nullDateTime As System.Nullable(Of DateTime)
        Dim nullInteger As System.Nullable(Of Integer)

        objValue = Nothing
        dffv = Nothing
        stringValue = Nothing

        ' Each scratch variable is reset before its lookup so a value from the previous field
        ' cannot carry into the next. A property is assigned only when the lookup succeeds, so a
        ' field missing from the item keeps the property's current value.
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", stringValue) Then
            Me.CONSTITUENTNAME = CType(stringValue, String)
        End If

        guidValue = Guid.Empty
        ' After a successful lookup the Guid is widened to a Nullable that has a value. If the
        ' item holds Guid.Empty, the property becomes a non-null Guid.Empty rather than Nothing.
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", guidValue) Then
            Me.RECIPROCALCONSTITUENTID = CType(guidValue, Guid)
        End If

        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", guidValue) Then
            Me.RECIPROCALTYPECODEID = CType(guidValue, Guid)
        End If

        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", guidValue) Then
            Me.RELATIONSHIPTYPECODEID = CType(guidValue, Guid)
        End If

        boolValue = False
        ' The Boolean fields follow the same rule: a successful lookup always sets HasValue to
        ' True, even when the stored value is False.
        If dfi.TryGetValueForPropertyAssignment("ISSPOUSE", boolValue) Then
            Me.ISSPOUSE = CType(boolValue, Boolean)
        End If

        boolValue = False
        If dfi.TryGetValueForPropertyAssignment("COPYPRIMARYINFORMATION", boolValue) Then
            Me.COPYPRIMARYINFORMATION = CType(boolValue, Boolean)
        End If

        boolValue = False
        If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", boolValue) Then
            Me.HASSPOUSE = CType(boolValue, Boolean)
        End If

        boolValue = False
        If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", boolValue) Then
            Me.SKIP_ADDING_SECURITYGROUPS = CType(boolValue, Boolean)
        End If

        boolValue = False
        If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", boolValue) Then
            Me.SKIP_ADDING_SITES = CType(boolValue, Boolean)
        End If

        stringValue = Nothing
        ' COMMENTS uses the same string path as CONSTITUENTNAME, but unlike that field it is also
        ' written back on save.
        If dfi.TryGetValueForPropertyAssignment("COMMENTS", stringValue) Then
            Me.COMMENTS = CType(stringValue, String)
        End If

        objValue = Nothing
        dffv = Nothing
        ' These integer fields are read raw with TryGetValue instead of
        ' TryGetValueForPropertyAssignment because the value may arrive either as text from a data
        ' list or as a number.
        If dfi.TryGetValue("CONSTITUENTTYPE", dffv) Then
            If dffv IsNot Nothing Then
                objValue = dffv.Value
                ' Nothing and DBNull are both treated as absent, so the property keeps its prior
                ' value instead of becoming Nothing.
                If objValue IsNot Nothing AndAlso objValue IsNot System.DBNull.Value Then
                    If TypeOf objValue Is String Then
                        ' A string value is converted by DataListUtility.DataListStringValueToInt.
                        ' Any other value is cast directly; for example, a boxed Integer 1 becomes
                        ' 1.
                        Me.CONSTITUENTTYPE = CType(DataListUtility.DataListStringValueToInt(CType(objValue, String)), System.Nullable(Of Integer))
                    Else
                        Me.CONSTITUENTTYPE = CType(objValue, System.Nullable(Of Integer))
                    End If
                End If
            End If
        End If

        objValue = Nothing
        dffv = Nothing
        ' Follows the same steps as CONSTITUENTTYPE, applied to the reciprocal record's type.
        If dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", dffv) Then
            If dffv IsNot Nothing Then
                objValue = dffv.Value
                If objValue IsNot Nothing AndAlso objValue IsNot System.DBNull.Value Then
                    If TypeOf objValue Is String Then
                        Me.RECIPROCALCONSTITUENTTYPE = CType(DataListUtility.DataListStringValueToInt(CType(objValue, String)), System.Nullable(Of Integer))
                    Else
                        Me.RECIPROCALCONSTITUENTTYPE = CType(objValue, System.Nullable(Of Integer))
                    End If
                End If
            End If
        End If

        boolValue = False
        ' ISSTUDENT is loaded here only; BuildDataFormItemForSave does not write it.
        If dfi.TryGetValueForPropertyAssignment("ISSTUDENT", boolValue) Then
            Me.ISSTUDENT = CType(boolValue, Boolean)
        End If

        boolValue = False
        If dfi.TryGetValueForPropertyAssignment("ISEMERGENCYCONTACT", boolValue) Then
            Me.ISEMERGENCYCONTACT = CType(boolValue, Boolean)
        End If
    End Sub

    ''' <summary>
    ''' Each Nullable property is boxed into objValue before it is passed on. Boxing a Nullable with
    ''' no value gives Nothing, which lets SetValueIfNotNull leave that field out of the item.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim dfi As DataFormItem
        dfi = New DataFormItem
        Dim objValue As System.Object ' object value
        objValue = Nothing
        objValue = Me.RECIPROCALCONSTITUENTID
        ' The fields are written in a fixed order. Only the nine named here reach the saved item.
        dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", objValue)
        objValue = Me.RECIPROCALTYPECODEID
        dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", objValue)
        objValue = Me.RELATIONSHIPTYPECODEID
        dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", objValue)
        objValue = Me.ISSPOUSE
        dfi.SetValueIfNotNull("ISSPOUSE", objValue)
        objValue = Me.COPYPRIMARYINFORMATION
        dfi.SetValueIfNotNull("COPYPRIMARYINFORMATION", objValue)
        objValue = Me.SKIP_ADDING_SECURITYGROUPS
        dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", objValue)
        objValue = Me.SKIP_ADDING_SITES
        dfi.SetValueIfNotNull("SKIP_ADDING_SITES", objValue)
        objValue = Me.COMMENTS
        ' COMMENTS is a String, so an unset value is Nothing and is skipped in the same way as an
        ' empty Nullable.
        dfi.SetValueIfNotNull("COMMENTS", objValue)
        objValue = Me.ISEMERGENCYCONTACT
        dfi.SetValueIfNotNull("ISEMERGENCYCONTACT", objValue)
        Return dfi
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        ' Sends item-based loading through SetValues, so the base-class entry point applies the
        ' same field rules as the constructors.
        Me.SetValues(dataFormItem)
    End Sub

#End Region

#Region " Members "

    ''' <summary>
    ''' Fields without an initializer start as Nothing. For the Nullable ones, that means no value
    ''' until a load or setter supplies one.
    ''' </summary>
    Private _CONSTITUENTNAME As System.String ' String value
    Private _RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid) ' Guid value
    Private _RECIPROCALTYPECODEID As System.Nullable(Of System.Guid) ' Guid value
    Private _RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid) ' Guid value
    ''' <summary>
    ''' This initializer makes ISSPOUSE start as a non-null False. COPYPRIMARYINFORMATION, both
    ''' SKIP_ADDING flags and ISEMERGENCYCONTACT start the same way.
    ''' </summary>
    Private _ISSPOUSE As System.Nullable(Of System.Boolean) = CType(False, System.Nullable(Of System.Boolean)) ' Boolean value
    Private _COPYPRIMARYINFORMATION As System.Nullable(Of System.Boolean) = CType(False, System.Nullable(Of System.Boolean)) ' Boolean value
    Private _HASSPOUSE As System.Nullable(Of System.Boolean) ' Boolean value
    Private _SKIP_ADDING_SECURITYGROUPS As System.Nullable(Of System.Boolean) = CType(False, System.Nullable(Of System.Boolean)) ' Boolean value
    Private _SKIP_ADDING_SITES As System.Nullable(Of System.Boolean) = CType(False, System.Nullable(Of System.Boolean)) ' Boolean value
    Private _COMMENTS As System.String ' String value
    Private _CONSTITUENTTYPE As System.Nullable(Of System.Int32) ' Int32 value
    Private _RECIPROCALCONSTITUENTTYPE As System.Nullable(Of System.Int32) ' Int32 value
    Private _ISSTUDENT As System.Nullable(Of System.Boolean) ' Boolean value
    Private _ISEMERGENCYCONTACT As System.Nullable(Of System.Boolean) = CType(False, System.Nullable(Of System.Boolean)) ' Boolean value

#End Region


End Class
End Namespace
