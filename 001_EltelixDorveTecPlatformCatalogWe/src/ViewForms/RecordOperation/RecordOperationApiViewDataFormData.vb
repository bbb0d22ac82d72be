#If TargetFramework <> "2.0" Then
#End If
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.RecordOperation
  ''' <summary>
  ''' Represents a strongly-typed set of data values from an instance of a RECORD_OPERATION_API_VIEW data form.
  ''' </summary>

  <System.CodeDom.Compiler.GeneratedCode("PrireRixWeb", "2010.7.1.0")>
  Public NotInheritable Class RecordOperationApiViewDataFormData
    Inherits ViewFormData
#Region "Private class variables - one for each PrireRix field"
    Private _WEBAPICLIENTASSEMBLYNAME As String
    Private _WEBAPICLIENTNAMESPACE As String
    Private _WEBAPICLIENTRECORDOPERATIONCLASS As String
    Private _WORKFLOWACTIVITYASSEMBLYNAME As String
    Private _WORKFLOWACTIVITYNAMESPACE As String
    Private _WORKFLOWACTIVITYEXECUTE As String
    Private _BIZOPSOALURL As String

#End Region
#Region "Public properties - one for each PrireRix field"
    Public Property WEBAPICLIENTASSEMBLYNAME As String 'System.String
      Get
        Return Me._WEBAPICLIENTASSEMBLYNAME
      End Get
      Set
        Me._WEBAPICLIENTASSEMBLYNAME = Value
      End Set
    End Property
    Public Property WEBAPICLIENTNAMESPACE As String 'System.String
      Get
        Return Me._WEBAPICLIENTNAMESPACE
      End Get
      Set
        Me._WEBAPICLIENTNAMESPACE = Value
      End Set
    End Property
    Public Property WEBAPICLIENTRECORDOPERATIONCLASS As String 'System.String
      Get
        Return Me._WEBAPICLIENTRECORDOPERATIONCLASS
      End Get
      Set
        Me._WEBAPICLIENTRECORDOPERATIONCLASS = Value
      End Set
    End Property
    Public Property WORKFLOWACTIVITYASSEMBLYNAME As String 'System.String
      Get
        Return Me._WORKFLOWACTIVITYASSEMBLYNAME
      End Get
      Set
        Me._WORKFLOWACTIVITYASSEMBLYNAME = Value
      End Set
    End Property
    Public Property WORKFLOWACTIVITYNAMESPACE As String 'System.String
      Get
        Return Me._WORKFLOWACTIVITYNAMESPACE
      End Get
      Set
        Me._WORKFLOWACTIVITYNAMESPACE = Value
      End Set
    End Property
    Public Property WORKFLOWACTIVITYEXECUTE As String 'System.String
      Get
        Return Me._WORKFLOWACTIVITYEXECUTE
      End Get
      Set
        Me._WORKFLOWACTIVITYEXECUTE = Value
      End Set
    End Property
    ''' <summary>
    ''' Kept as a plain string; no URI parsing or checking is done here.
    ''' </summary>
    Public Property BIZOPSOALURL As String 'System.String
      Get
        Return Me._BIZOPSOALURL
      End Get
      Set
        Me._BIZOPSOALURL = Value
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
    ''' Read from RecordOperationApiViewDataForm so this data type and its form class always report
    ''' the same ID.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return RecordOperationApiViewDataForm.SpecId
      End Get
    End Property

#End Region
#Region "Friend methods"
    ''' <summary>
    ''' Copies each string field found in dfi onto its property. A field that is not returned leaves
    ''' its property unchanged, so reloading an object merges rather than resets. dfi must not be
    ''' Nothing.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      'Initialize variables
      Dim oValue As Object = Nothing
      Dim val As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim defaultString As String = Nothing

      ' defaultString is reset before every lookup so that one field's text is never the starting
      ' value for the next.
      defaultString = Nothing
      'Retrieve WEBAPICLIENTASSEMBLYNAME from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTASSEMBLYNAME", defaultString) Then
        Me.WEBAPICLIENTASSEMBLYNAME = defaultString
      End If
      defaultString = Nothing
      'Retrieve WEBAPICLIENTNAMESPACE from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTNAMESPACE", defaultString) Then
        Me.WEBAPICLIENTNAMESPACE = defaultString
      End If
      defaultString = Nothing
      'Retrieve WEBAPICLIENTRECORDOPERATIONCLASS from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTRECORDOPERATIONCLASS", defaultString) Then
        Me.WEBAPICLIENTRECORDOPERATIONCLASS = defaultString
      End If
      defaultString = Nothing
      'Retrieve WORKFLOWACTIVITYASSEMBLYNAME from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("WORKFLOWACTIVITYASSEMBLYNAME", defaultString) Then
        Me.WORKFLOWACTIVITYASSEMBLYNAME = defaultString
      End If
      defaultString = Nothing
      'Retrieve WORKFLOWACTIVITYNAMESPACE from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("WORKFLOWACTIVITYNAMESPACE", defaultString) Then
        Me.WORKFLOWACTIVITYNAMESPACE = defaultString
      End If
      defaultString = Nothing
      'Retrieve WORKFLOWACTIVITYEXECUTE from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("WORKFLOWACTIVITYEXECUTE", defaultString) Then
        Me.WORKFLOWACTIVITYEXECUTE = defaultString
      End If
      defaultString = Nothing
      'Retrieve BIZOPSOALURL from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("BIZOPSOALURL", defaultString) Then
        Me.BIZOPSOALURL = defaultString
      End If
    End Sub
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub
#End Region
  End Class
End Namespace
