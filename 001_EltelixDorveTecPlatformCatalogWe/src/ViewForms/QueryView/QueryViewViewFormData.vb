#If TargetFramework <> "2.0" Then
#End If
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.QueryView
  ''' <summary>
  ''' Represents a strongly-typed set of data values from an instance of a QUERYVIEW_VIEW data form.
  ''' </summary>

  <System.CodeDom.Compiler.GeneratedCode("PrireRixWeb", "2010.7.1.0")>
  Public NotInheritable Class QueryViewViewFormData
    Inherits ViewFormData
#Region "Private class variables - one for each PrireRix field"
    Private _SYSTEMRECORDID As System.Guid?
    Private _DESCRIPTION As String
    Private _AUTHOR As String
    Private _DATEADDED As Date?
    Private _DATECHANGED As Date?
    Private _RECORDTYPENAME As String
    Private _IMPLEMENTATION As String
    Private _ROOTQUERY As Boolean?
    Private _ENFORCERECORDACCESSSECURITY As Boolean?
    Private _USEINREPORTMODELGENERATOR As Boolean?
    Private _SECURITYUIFOLDER As String
    Private _INSTALLEDPRODUCTLIST As String
    Private _INSTALLED As Boolean?

#End Region
#Region "Public properties - one for each PrireRix field"
    ''' <summary>
    ''' System record id for query.
    ''' </summary>
    Public Property SYSTEMRECORDID As System.Guid? 'System.Guid
      Get
        Return Me._SYSTEMRECORDID
      End Get
      Set
        Me._SYSTEMRECORDID = Value
      End Set
    End Property
    ''' <summary>
    ''' Description for Query detailing what information the are queried on.
    ''' </summary>
    Public Property DESCRIPTION As String 'System.String
      Get
        Return Me._DESCRIPTION
      End Get
      Set
        Me._DESCRIPTION = Value
      End Set
    End Property
    ''' <summary>
    ''' Author for the Query.
    ''' </summary>
    Public Property AUTHOR As String 'System.String
      Get
        Return Me._AUTHOR
      End Get
      Set
        Me._AUTHOR = Value
      End Set
    End Property
    ''' <summary>
    ''' Date for when the Query was added.
    ''' </summary>
    Public Property DATEADDED As Date? 'System.DateTime
      Get
        Return Me._DATEADDED
      End Get
      Set
        Me._DATEADDED = Value
      End Set
    End Property
    ''' <summary>
    ''' Date for when the Query was changed.
    ''' </summary>
    Public Property DATECHANGED As Date? 'System.DateTime
      Get
        Return Me._DATECHANGED
      End Get
      Set
        Me._DATECHANGED = Value
      End Set
    End Property
    ''' <summary>
    ''' Record Type for the Query. Does not have to be the same as the Query's Main Entity type .
    ''' </summary>
    Public Property RECORDTYPENAME As String
      Get
        Return Me._RECORDTYPENAME
      End Get
      Set
        Me._RECORDTYPENAME = Value
      End Set
    End Property
    ''' <summary>
    ''' XML for the Query.
    ''' </summary>
    Public Property IMPLEMENTATION As String 'System.Xml.XmlElement
      Get
        Return Me._IMPLEMENTATION
      End Get
      Set
        Me._IMPLEMENTATION = Value
      End Set
    End Property
    ''' <summary>
    ''' true if the Root Query is enabled.
    ''' </summary>
    Public Property ROOTQUERY As Boolean? 'System.Boolean
      Get
        Return Me._ROOTQUERY
      End Get
      Set
        Me._ROOTQUERY = Value
      End Set
    End Property
    ''' <summary>
    ''' if "True", this query enforces security on records when called through the Business Object Query Service.  If the requesting user does not have "read" access to a record, that record is excluded from the results.
    ''' </summary>
    Public Property ENFORCERECORDACCESSSECURITY As Boolean? 'System.Boolean
      Get
        Return Me._ENFORCERECORDACCESSSECURITY
      End Get
      Set
        Me._ENFORCERECORDACCESSSECURITY = Value
      End Set
    End Property
    ''' <summary>
    ''' if "True", this query is intended to be used when administrators use the Report Model Generator to export an XML representation of query and how it is related to other queries and record types.
    ''' </summary>
    Public Property USEINREPORTMODELGENERATOR As Boolean? 'System.Boolean
      Get
        Return Me._USEINREPORTMODELGENERATOR
      End Get
      Set
        Me._USEINREPORTMODELGENERATOR = Value
      End Set
    End Property
    ''' <summary>
    ''' Security UI Folder - the folder to display this query under within native UI where queries are grouped into folders.
    ''' </summary>
    Public Property SECURITYUIFOLDER As String 'System.String
      Get
        Return Me._SECURITYUIFOLDER
      End Get
      Set
        Me._SECURITYUIFOLDER = Value
      End Set
    End Property
    ''' <summary>
    ''' list of Products this Query is installed with.
    ''' </summary>
    Public Property INSTALLEDPRODUCTLIST As String 'System.String
      Get
        Return Me._INSTALLEDPRODUCTLIST
      End Get
      Set
        Me._INSTALLEDPRODUCTLIST = Value
      End Set
    End Property
    Public Property INSTALLED As Boolean? 'System.Boolean
      Get
        Return Me._INSTALLED
      End Get
      Set
        Me._INSTALLED = Value
      End Set
    End Property

#End Region
#Region "Constructors"
    ''' <summary>
    ''' Initializes a new instance of this class.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub
    ''' <summary>
    ''' Initializes a new instance of this class with values from an existing <see cref="DataFormLoadReply" />.
    ''' </summary>
    Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
      MyBase.New()
      ' A missing reply, or a reply without a DataFormItem, is not an error. The object comes back
      ' with every property still unset.
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        Me.SetValues(reply.DataFormItem)
      End If
    End Sub
    ''' <summary>
    ''' Initializes a new instance of this class with values from an existing DataFormItem serialized to a string of XML.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New()
      ' This string overload is inherited from ViewFormData. This class overrides only the
      ' DataFormItem overload further down.
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
#End Region

#Region "Public read-only properties"
    ''' <summary>
    ''' Read from QueryViewViewForm so this data type and its form class always report the same ID.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return QueryViewViewForm.SpecId
      End Get
    End Property

#End Region
#Region "Friend methods"
    ''' <summary>
    ''' Copies each field found in dfi onto its property. A field that is missing, or whose lookup
    ''' fails, leaves its property unchanged. So calling this on a loaded object merges values
    ''' rather than resetting them, and a nullable property still Nothing means the field was not
    ''' returned. dfi must not be Nothing, or the first lookup throws a NullReferenceException.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      'Initialize variables
      Dim oValue As Object = Nothing
      Dim val As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim defaultString As String = Nothing


      Dim defaultGuid As System.Guid = System.Guid.Empty
      'Retrieve SYSTEMRECORDID from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("SYSTEMRECORDID", defaultGuid) Then
        Me.SYSTEMRECORDID = defaultGuid
      End If

      defaultString = Nothing
      'Retrieve DESCRIPTION from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", defaultString) Then
        Me.DESCRIPTION = defaultString
      End If
      defaultString = Nothing
      'Retrieve AUTHOR from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("AUTHOR", defaultString) Then
        Me.AUTHOR = defaultString
      End If
      Dim defaultDate As DateTime? = Nothing
      'Retrieve DATEADDED from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("DATEADDED", defaultDate) Then
        Me.DATEADDED = defaultDate
      End If
      'Retrieve DATECHANGED from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("DATECHANGED", defaultDate) Then
        Me.DATECHANGED = defaultDate
      End If

      'Retrieve RECORDTYPENAME from the DataFormItem
      oValue = Nothing
      val = Nothing
      ' RECORDTYPENAME is read with TryGetValue rather than the assignment helper. The property is
      ' left untouched when the field is absent, when its value is Nothing, or when it holds
      ' DBNull. Any other value goes through CStr, so a non-string value arrives as its string
      ' form.
      If dfi.TryGetValue("RECORDTYPENAME", val) Then
        If val IsNot Nothing Then
          oValue = val.Value
          If oValue IsNot Nothing AndAlso oValue IsNot DBNull.Value Then
            If TypeOf oValue Is String Then
              Me.RECORDTYPENAME = CStr(oValue)
            Else
              Me.RECORDTYPENAME = CStr(oValue)
            End If
          End If
        End If
      End If
      defaultString = Nothing
      'Retrieve IMPLEMENTATION from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("IMPLEMENTATION", defaultString) Then
        ' The trailing comment on IMPLEMENTATION names XmlElement, but the value is kept as a
        ' String. Callers must parse it themselves.
        Me.IMPLEMENTATION = defaultString
      End If
      ' These properties are Boolean? but are read as plain Boolean. A returned value is always
      ' True or False, and Nothing means only that the field was not returned.
      Dim defaultBoolean As Boolean = False
      'Retrieve ROOTQUERY from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("ROOTQUERY", defaultBoolean) Then
        Me.ROOTQUERY = defaultBoolean
      End If
      defaultBoolean = False
      'Retrieve ENFORCERECORDACCESSSECURITY from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("ENFORCERECORDACCESSSECURITY", defaultBoolean) Then
        Me.ENFORCERECORDACCESSSECURITY = defaultBoolean
      End If
      defaultBoolean = False
      'Retrieve USEINREPORTMODELGENERATOR from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("USEINREPORTMODELGENERATOR", defaultBoolean) Then
        Me.USEINREPORTMODELGENERATOR = defaultBoolean
      End If
      defaultString = Nothing
      'Retrieve SECURITYUIFOLDER from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("SECURITYUIFOLDER", defaultString) Then
        Me.SECURITYUIFOLDER = defaultString
      End If
      defaultString = Nothing
      'Retrieve INSTALLEDPRODUCTLIST from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("INSTALLEDPRODUCTLIST", defaultString) Then
        Me.INSTALLEDPRODUCTLIST = defaultString
      End If
      defaultBoolean = False
      'Retrieve INSTALLED from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("INSTALLED", defaultBoolean) Then
        Me.INSTALLED = defaultBoolean
      End If
    End Sub
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub
#End Region
  End Class
End Namespace
