#If TargetFramework <> "2.0" Then
#End If
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.QueueProcess
  ''' <summary>
  ''' Represents a strongly-typed set of data values from an instance of a QUEUEPROCESS_VIEW data form.
  ''' </summary>

  <System.CodeDom.Compiler.GeneratedCode("PrireRixWeb", "2010.7.1.0")>
  Public NotInheritable Class QueueProcessViewFormData
    Inherits ViewFormData
#Region "Private class variables - one for each PrireRix field"
    Private _NAME As String
    Private _DESCRIPTION As String
    Private _BUSINESSPROCESSCATALOGID As System.Guid?
    Private _LASTBUSINESSPROCESSSTATUSID As System.Guid?
    Private _PARAMETERSID As System.Guid?
    Private _LASTRUNHASENDED As Boolean?
    Private _STEPPARAMETERSETSDONOTEXIST As Boolean?

#End Region
#Region "Public properties - one for each PrireRix field"
    Public Property NAME As String 'System.String
      Get
        Return Me._NAME
      End Get
      Set
        Me._NAME = Value
      End Set
    End Property
    Public Property DESCRIPTION As String 'System.String
      Get
        Return Me._DESCRIPTION
      End Get
      Set
        Me._DESCRIPTION = Value
      End Set
    End Property
    Public Property BUSINESSPROCESSCATALOGID As System.Guid? 'System.Guid
      Get
        Return Me._BUSINESSPROCESSCATALOGID
      End Get
      Set
        Me._BUSINESSPROCESSCATALOGID = Value
      End Set
    End Property
    ''' <summary>
    ''' (Opaque) 
    ''' </summary>
    Public Property LASTBUSINESSPROCESSSTATUSID As System.Guid? 'System.Guid
      Get
        Return Me._LASTBUSINESSPROCESSSTATUSID
      End Get
      Set
        Me._LASTBUSINESSPROCESSSTATUSID = Value
      End Set
    End Property
    ''' <summary>
    ''' (Opaque) 
    ''' </summary>
    Public Property PARAMETERSID As System.Guid? 'System.Guid
      Get
        Return Me._PARAMETERSID
      End Get
      Set
        Me._PARAMETERSID = Value
      End Set
    End Property
    ''' <summary>
    ''' (Opaque) 
    ''' </summary>
    Public Property LASTRUNHASENDED As Boolean? 'System.Boolean
      Get
        Return Me._LASTRUNHASENDED
      End Get
      Set
        Me._LASTRUNHASENDED = Value
      End Set
    End Property
    ''' <summary>
    ''' (Calculated) 
    ''' </summary>
    Public Property STEPPARAMETERSETSDONOTEXIST As Boolean? 'System.Boolean
      Get
        Return Me._STEPPARAMETERSETSDONOTEXIST
      End Get
      Set
        Me._STEPPARAMETERSETSDONOTEXIST = Value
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
      ' A missing reply, or a reply without a DataFormItem, leaves every property unset and raises
      ' no error.
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        Me.SetValues(reply.DataFormItem)
      End If
    End Sub
    ''' <summary>
    ''' Initializes a new instance of this class with values from an existing DataFormItem serialized to a string of XML.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New()
      ' Goes through the string overload inherited from ViewFormData, not through SetValues
      ' directly.
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
#End Region

#Region "Public read-only properties"
    ''' <summary>
    ''' Read from QueueProcessViewForm so this data type and its form class always report the same
    ''' ID.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return QueueProcessViewForm.SpecId
      End Get
    End Property

#End Region
#Region "Friend methods"
    ''' <summary>
    ''' Copies each field found in dfi onto its property. Fields that are missing leave their
    ''' property unchanged, so a nullable property still Nothing means the field was not returned.
    ''' dfi must not be Nothing.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      'Initialize variables
      Dim oValue As Object = Nothing
      Dim val As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim defaultString As String = Nothing

      defaultString = Nothing
      'Retrieve NAME from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("NAME", defaultString) Then
        Me.NAME = defaultString
      End If
      defaultString = Nothing
      'Retrieve DESCRIPTION from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", defaultString) Then
        Me.DESCRIPTION = defaultString
      End If
      ' The three ID properties are Guid? and are set only when their lookup succeeds. Check
      ' HasValue before using one.
      Dim defaultGuid As System.Guid = System.Guid.Empty
      'Retrieve BUSINESSPROCESSCATALOGID from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSCATALOGID", defaultGuid) Then
        Me.BUSINESSPROCESSCATALOGID = defaultGuid
      End If
      defaultGuid = System.Guid.Empty
      'Retrieve LASTBUSINESSPROCESSSTATUSID from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("LASTBUSINESSPROCESSSTATUSID", defaultGuid) Then
        Me.LASTBUSINESSPROCESSSTATUSID = defaultGuid
      End If
      defaultGuid = System.Guid.Empty
      'Retrieve PARAMETERSID from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("PARAMETERSID", defaultGuid) Then
        Me.PARAMETERSID = defaultGuid
      End If
      ' LASTRUNHASENDED and STEPPARAMETERSETSDONOTEXIST hold True or False when returned, and stay
      ' Nothing otherwise.
      Dim defaultBoolean As Boolean = False
      'Retrieve LASTRUNHASENDED from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("LASTRUNHASENDED", defaultBoolean) Then
        Me.LASTRUNHASENDED = defaultBoolean
      End If
      defaultBoolean = False
      'Retrieve STEPPARAMETERSETSDONOTEXIST from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("STEPPARAMETERSETSDONOTEXIST", defaultBoolean) Then
        Me.STEPPARAMETERSETSDONOTEXIST = defaultBoolean
      End If
    End Sub
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub
#End Region
  End Class
End Namespace
