Namespace ViewForms.Relationship

''' <summary>
''' Enables strongly-typed loading of the <b>STUDENTRELATIONSHIPVIEW</b> form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class StudentRelationshipViewForm

    Private Shared ReadOnly _specId As System.Guid

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the <b>DataFormInstanceID</b> for this form.
    ''' </summary>
    ''' <value>The <see cref="System.Guid" />.</value>
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Creates a <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest" /> object to be used to retrieve the <b>STUDENTRELATIONSHIPVIEW</b> form data.
    ''' </summary>
    ''' <param name="provider">The <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" /> instance.</param>
    Public Shared Function CreateRequest(Byval provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, SpecId)
    End Function
 
    ''' <summary>
    ''' Retrieves the <b>STUDENTRELATIONSHIPVIEW</b> form data with the specified <paramref name="recordId" />.
    ''' </summary>
    ''' <param name="provider">The <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" /> instance.</param>
    ''' <param name="recordId">The record identifier.</param>
    Public Shared Function LoadData(Byval provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Byval recordId As String) As StudentRelationshipViewFormData
        Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Retrieves the <b>STUDENTRELATIONSHIPVIEW</b> form data.
    ''' </summary>
    ''' <param name="provider">The <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" /> instance.</param>
    Public Shared Function LoadData(Byval provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Byval request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As StudentRelationshipViewFormData
        Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of StudentRelationshipViewFormData)(provider, request)
    End Function
End Class


''' <summary>
''' Encapsulates a strongly-typed view of a <b>STUDENTRELATIONSHIPVIEW</b> form instance for initial bind or selected record changed bind.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class StudentRelationshipViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData

#Region "Form and Field Properties"

#Region "RECIPROCALCONSTITUENTID"
    Dim _RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)

    Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of System.Guid)
        Get
            Return _RECIPROCALCONSTITUENTID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            _RECIPROCALCONSTITUENTID = value
        End Set
    End Property
#End Region

#Region "RELATIONSHIPCONSTITUENTID"
    Dim _RELATIONSHIPCONSTITUENTID As System.Nullable(Of System.Guid)

    Public Property RELATIONSHIPCONSTITUENTID() As System.Nullable(Of System.Guid)
        Get
            Return _RELATIONSHIPCONSTITUENTID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            _RELATIONSHIPCONSTITUENTID = value
        End Set
    End Property
#End Region

#Region "CONSTITUENTNAME"
    Dim _CONSTITUENTNAME As String

    Public Property CONSTITUENTNAME() As String
        Get
            Return _CONSTITUENTNAME
        End Get
        Set(ByVal value As String)
            _CONSTITUENTNAME = value
        End Set
    End Property
#End Region

#Region "RECIPROCALCONSTITUENTNAME"
    Dim _RECIPROCALCONSTITUENTNAME As String

    Public Property RECIPROCALCONSTITUENTNAME() As String
        Get
            Return _RECIPROCALCONSTITUENTNAME
        End Get
        Set(ByVal value As String)
            _RECIPROCALCONSTITUENTNAME = value
        End Set
    End Property
#End Region

#Region "RELATIONSHIPTYPECODE"
    Dim _RELATIONSHIPTYPECODE As String

    Public Property RELATIONSHIPTYPECODE() As String
        Get
            Return _RELATIONSHIPTYPECODE
        End Get
        Set(ByVal value As String)
            _RELATIONSHIPTYPECODE = value
        End Set
    End Property
#End Region

#Region "RECIPROCALTYPECODE"
    Dim _RECIPROCALTYPECODE As String

    Public Property RECIPROCALTYPECODE() As String
        Get
            Return _RECIPROCALTYPECODE
        End Get
        Set(ByVal value As String)
            _RECIPROCALTYPECODE = value
        End Set
    End Property
#End Region

#Region "ISSPOUSE"
    Dim _ISSPOUSE As System.Nullable(Of System.Boolean)

    Public Property ISSPOUSE() As System.Nullable(Of System.Boolean)
        Get
            Return _ISSPOUSE
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _ISSPOUSE = value
        End Set
    End Property
#End Region

#Region "ISCONTACT"
    Dim _ISCONTACT As System.Nullable(Of System.Boolean)

    Public Property ISCONTACT() As System.Nullable(Of System.Boolean)
        Get
            Return _ISCONTACT
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _ISCONTACT = value
        End Set
    End Property
#End Region

#Region "ISPRIMARYCONTACT"
    Dim _ISPRIMARYCONTACT As System.Nullable(Of System.Boolean)

    Public Property ISPRIMARYCONTACT() As System.Nullable(Of System.Boolean)
        Get
            Return _ISPRIMARYCONTACT
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _ISPRIMARYCONTACT = value
        End Set
    End Property
#End Region

#Region "CONTACTTYPECODE"
    Dim _CONTACTTYPECODE As String

    Public Property CONTACTTYPECODE() As String
        Get
            Return _CONTACTTYPECODE
        End Get
        Set(ByVal value As String)
            _CONTACTTYPECODE = value
        End Set
    End Property
#End Region

#Region "HASJOBINFO"
    Dim _HASJOBINFO As System.Nullable(Of System.Boolean)

    Public Property HASJOBINFO() As System.Nullable(Of System.Boolean)
        Get
            Return _HASJOBINFO
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _HASJOBINFO = value
        End Set
    End Property
#End Region

#Region "JOBTITLE"
    Dim _JOBTITLE As String

    Public Property JOBTITLE() As String
        Get
            Return _JOBTITLE
        End Get
        Set(ByVal value As String)
            _JOBTITLE = value
        End Set
    End Property
#End Region

#Region "CAREERLEVELCODE"
    Dim _CAREERLEVELCODE As String

    Public Property CAREERLEVELCODE() As String
        Get
            Return _CAREERLEVELCODE
        End Get
        Set(ByVal value As String)
            _CAREERLEVELCODE = value
        End Set
    End Property
#End Region

#Region "JOBCATEGORYCODE"
    Dim _JOBCATEGORYCODE As String

    Public Property JOBCATEGORYCODE() As String
        Get
            Return _JOBCATEGORYCODE
        End Get
        Set(ByVal value As String)
            _JOBCATEGORYCODE = value
        End Set
    End Property
#End Region

#Region "INDUSTRYCODE"
    Dim _INDUSTRYCODE As String

    Public Property INDUSTRYCODE() As String
        Get
            Return _INDUSTRYCODE
        End Get
        Set(ByVal value As String)
            _INDUSTRYCODE = value
        End Set
    End Property
#End Region

#Region "JOBSTARTDATE"
    Dim _JOBSTARTDATE As System.Nullable(Of System.DateTime)

    Public Property JOBSTARTDATE() As System.Nullable(Of System.DateTime)
        Get
            Return _JOBSTARTDATE
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _JOBSTARTDATE = value
        End Set
    End Property
#End Region

#Region "JOBENDDATE"
    Dim _JOBENDDATE As System.Nullable(Of System.DateTime)

    Public Property JOBENDDATE() As System.Nullable(Of System.DateTime)
        Get
            Return _JOBENDDATE
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _JOBENDDATE = value
        End Set
    End Property
#End Region

#Region "COMMENTS"
    Dim _COMMENTS As String

    Public Property COMMENTS() As String
        Get
            Return _COMMENTS
        End Get
        Set(ByVal value As String)
            _COMMENTS = value
        End Set
    End Property
#End Region

#Region "ISSTUDENT"
    Dim _ISSTUDENT As System.Nullable(Of System.Boolean)

    Public Property ISSTUDENT() As System.Nullable(Of System.Boolean)
        Get
            Return _ISSTUDENT
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _ISSTUDENT = value
        End Set
    End Property
#End Region

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Initializes a new instance of the <see cref="StudentRelationshipViewFormData"/> class.
    ''' </summary>
    Public Sub New ()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="StudentRelationshipViewFormData"/> class.
    ''' </summary>
    ''' <param name="reply">The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply" /> object used to initialize this object.</param>
    Public Sub New(Byval reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
        MyBase.new()
        If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="StudentRelationshipViewFormData"/> class.
    ''' </summary>
    ''' <param name="dataFormItemXml">The XML representation of a dataFormItem object used to initialize this object.</param>
    Public Sub New(Byval dataFormItemXml As String)
        MyBase.new()
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

#Region "FormData overrides and implementation"

    ''' <summary>Gets the <b>DataFormInstanceID</b> for this form data.</summary>
    ''' <value>The <see cref="System.Guid" />.</value>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return StudentRelationshipViewForm.SpecId
        End Get
    End Property


    Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

#Region "RECIPROCALCONSTITUENTID"
        Dim RECIPROCALCONSTITUENTID_Value As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", RECIPROCALCONSTITUENTID_Value) Then
            Me.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID_Value
        End If
#End Region ' RECIPROCALCONSTITUENTID

#Region "RELATIONSHIPCONSTITUENTID"
        Dim RELATIONSHIPCONSTITUENTID_Value As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", RELATIONSHIPCONSTITUENTID_Value) Then
            Me.RELATIONSHIPCONSTITUENTID = RELATIONSHIPCONSTITUENTID_Value
        End If
#End Region ' RELATIONSHIPCONSTITUENTID

#Region "CONSTITUENTNAME"
        Dim CONSTITUENTNAME_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", CONSTITUENTNAME_Value) Then
            Me.CONSTITUENTNAME = CONSTITUENTNAME_Value
        End If
#End Region ' CONSTITUENTNAME

#Region "RECIPROCALCONSTITUENTNAME"
        Dim RECIPROCALCONSTITUENTNAME_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", RECIPROCALCONSTITUENTNAME_Value) Then
            Me.RECIPROCALCONSTITUENTNAME = RECIPROCALCONSTITUENTNAME_Value
        End If
#End Region ' RECIPROCALCONSTITUENTNAME

#Region "RELATIONSHIPTYPECODE"
        Dim RELATIONSHIPTYPECODE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODE", RELATIONSHIPTYPECODE_Value) Then
            Me.RELATIONSHIPTYPECODE = RELATIONSHIPTYPECODE_Value
        End If
#End Region ' RELATIONSHIPTYPECODE

#Region "RECIPROCALTYPECODE"
        Dim RECIPROCALTYPECODE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODE", RECIPROCALTYPECODE_Value) Then
            Me.RECIPROCALTYPECODE = RECIPROCALTYPECODE_Value
        End If
#End Region ' RECIPROCALTYPECODE

#Region "ISSPOUSE"
        Dim ISSPOUSE_Value As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISSPOUSE", ISSPOUSE_Value) Then
            Me.ISSPOUSE = ISSPOUSE_Value
        End If
#End Region ' ISSPOUSE

#Region "ISCONTACT"
        Dim ISCONTACT_Value As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISCONTACT", ISCONTACT_Value) Then
            Me.ISCONTACT = ISCONTACT_Value
        End If
#End Region ' ISCONTACT

#Region "ISPRIMARYCONTACT"
        Dim ISPRIMARYCONTACT_Value As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", ISPRIMARYCONTACT_Value) Then
            Me.ISPRIMARYCONTACT = ISPRIMARYCONTACT_Value
        End If
#End Region ' ISPRIMARYCONTACT

#Region "CONTACTTYPECODE"
        Dim CONTACTTYPECODE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODE", CONTACTTYPECODE_Value) Then
            Me.CONTACTTYPECODE = CONTACTTYPECODE_Value
        End If
#End Region ' CONTACTTYPECODE

#Region "HASJOBINFO"
        Dim HASJOBINFO_Value As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("HASJOBINFO", HASJOBINFO_Value) Then
            Me.HASJOBINFO = HASJOBINFO_Value
        End If
#End Region ' HASJOBINFO

#Region "JOBTITLE"
        Dim JOBTITLE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("JOBTITLE", JOBTITLE_Value) Then
            Me.JOBTITLE = JOBTITLE_Value
        End If
#End Region ' JOBTITLE

#Region "CAREERLEVELCODE"
        Dim CAREERLEVELCODE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("CAREERLEVELCODE", CAREERLEVELCODE_Value) Then
            Me.CAREERLEVELCODE = CAREERLEVELCODE_Value
        End If
#End Region ' CAREERLEVELCODE

#Region "JOBCATEGORYCODE"
        Dim JOBCATEGORYCODE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("JOBCATEGORYCODE", JOBCATEGORYCODE_Value) Then
            Me.JOBCATEGORYCODE = JOBCATEGORYCODE_Value
        End If
#End Region ' JOBCATEGORYCODE

#Region "INDUSTRYCODE"
        Dim INDUSTRYCODE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODE", INDUSTRYCODE_Value) Then
            Me.INDUSTRYCODE = INDUSTRYCODE_Value
        End If
#End Region ' INDUSTRYCODE

#Region "JOBSTARTDATE"
        Dim JOBSTARTDATE_Value As Nullable(Of System.DateTime) = Nothing
        If dfi.TryGetValueForPropertyAssignment("JOBSTARTDATE", JOBSTARTDATE_Value) Then
            Me.JOBSTARTDATE = JOBSTARTDATE_Value
        End If
#End Region ' JOBSTARTDATE

#Region "JOBENDDATE"
        Dim JOBENDDATE_Value As Nullable(Of System.DateTime) = Nothing
        If dfi.TryGetValueForPropertyAssignment("JOBENDDATE", JOBENDDATE_Value) Then
            Me.JOBENDDATE = JOBENDDATE_Value
        End If
#End Region ' JOBENDDATE

#Region "COMMENTS"
        Dim COMMENTS_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("COMMENTS", COMMENTS_Value) Then
            Me.COMMENTS = COMMENTS_Value
        End If
#End Region ' COMMENTS

#Region "ISSTUDENT"
        Dim ISSTUDENT_Value As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISSTUDENT", ISSTUDENT_Value) Then
            Me.ISSTUDENT = ISSTUDENT_Value
        End If
#End Region ' ISSTUDENT

    End Sub

    ''' <summary>
    ''' Sets values for this form data from the specified <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem" />.
    ''' </summary>
    ''' <param name="dataFormItem">The <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem" /> object.</param>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        SetValues(dataFormItem)
    End Sub

#End Region

End Class

End Namespace
