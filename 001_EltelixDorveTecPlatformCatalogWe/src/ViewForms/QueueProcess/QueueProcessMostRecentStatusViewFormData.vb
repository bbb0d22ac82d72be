#If TargetFramework <> "2.0" Then
#End If
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.QueueProcess
  ''' <summary>
  ''' Represents a strongly-typed set of data values from an instance of a QUEUEPROCESS_MOSTRECENTSTATUS_VIEW data form.
  ''' </summary>

  <System.CodeDom.Compiler.GeneratedCode("PrireRixWeb", "2010.7.1.0")>
  Public NotInheritable Class QueueProcessMostRecentStatusViewFormData
    Inherits ViewFormData
#Region "Private class variables - one for each PrireRix field"
    ''' <summary>
    ''' This field is not nullable, unlike the others. When STATUSCODE is not returned it stays 0,
    ''' which reads as Completed, so a missing code cannot be told apart from a completed run.
    ''' </summary>
    Private _STATUSCODE As QueueProcessMostRecentStatusViewFormData.STATUSCODEVALUES
    Private _STATUS_IS_COMPLETED As Boolean?
    Private _STATUS_IS_RUNNING As Boolean?
    Private _STATUS_IS_DID_NOT_FINISH As Boolean?
    Private _STATUS_IS_RESULTS_CLEARED As Boolean?
    Private _HASEXCEPTIONS As Boolean?
    Private _STARTEDON As DateTime?
    Private _ENDEDON As DateTime?
    Private _STATUSTEXT As String
    Private _SERVERNAME As String
    Private _LASTMESSAGE As String
    Private _STATUS_IS_AVAILABLE As Boolean?

#End Region
#Region "Public properties - one for each PrireRix field"
    Public Property STATUSCODE As QueueProcessMostRecentStatusViewFormData.STATUSCODEVALUES 'System.Byte
      Get
        Return Me._STATUSCODE
      End Get
      Set
        Me._STATUSCODE = Value
      End Set
    End Property
    Public Property STATUS_IS_COMPLETED As Boolean? 'System.Boolean
      Get
        Return Me._STATUS_IS_COMPLETED
      End Get
      Set
        Me._STATUS_IS_COMPLETED = Value
      End Set
    End Property
    Public Property STATUS_IS_RUNNING As Boolean? 'System.Boolean
      Get
        Return Me._STATUS_IS_RUNNING
      End Get
      Set
        Me._STATUS_IS_RUNNING = Value
      End Set
    End Property
    Public Property STATUS_IS_DID_NOT_FINISH As Boolean? 'System.Boolean
      Get
        Return Me._STATUS_IS_DID_NOT_FINISH
      End Get
      Set
        Me._STATUS_IS_DID_NOT_FINISH = Value
      End Set
    End Property
    Public Property STATUS_IS_RESULTS_CLEARED As Boolean? 'System.Boolean
      Get
        Return Me._STATUS_IS_RESULTS_CLEARED
      End Get
      Set
        Me._STATUS_IS_RESULTS_CLEARED = Value
      End Set
    End Property
    Public Property HASEXCEPTIONS As Boolean? 'System.Boolean
      Get
        Return Me._HASEXCEPTIONS
      End Get
      Set
        Me._HASEXCEPTIONS = Value
      End Set
    End Property
    Public Property STARTEDON As Date? 'System.DateTime
      Get
        Return Me._STARTEDON
      End Get
      Set
        Me._STARTEDON = Value
      End Set
    End Property
    Public Property ENDEDON As Date? 'System.DateTime
      Get
        Return Me._ENDEDON
      End Get
      Set
        Me._ENDEDON = Value
      End Set
    End Property
    Public Property STATUSTEXT As String 'System.String
      Get
        Return Me._STATUSTEXT
      End Get
      Set
        Me._STATUSTEXT = Value
      End Set
    End Property
    Public Property SERVERNAME As String 'System.String
      Get
        Return Me._SERVERNAME
      End Get
      Set
        Me._SERVERNAME = Value
      End Set
    End Property
    Public Property LASTMESSAGE As String 'System.String
      Get
        Return Me._LASTMESSAGE
      End Get
      Set
        Me._LASTMESSAGE = Value
      End Set
    End Property
    ''' <summary>
    ''' This field is used to determine if a business process has the most recent status AND it is available for use
    ''' </summary>
    Public Property STATUS_IS_AVAILABLE As Boolean? 'System.Boolean
      Get
        Return Me._STATUS_IS_AVAILABLE
      End Get
      Set
        Me._STATUS_IS_AVAILABLE = Value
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
    ''' Read from QueueProcessMostRecentStatusViewForm so this data type and its form class always
    ''' report the same ID.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return QueueProcessMostRecentStatusViewForm.SpecId
      End Get
    End Property
    ''' <summary>
    ''' Each member lines up by name with one STATUS_IS_* flag. The code and the flags are loaded as
    ''' separate fields, and nothing here keeps them in agreement.
    ''' </summary>
    Public Enum STATUSCODEVALUES As Integer
      Completed = &H0
      Running = &H1
      Did_Not_Finish = &H2
      Results_Cleared = &H3
    End Enum

#End Region
#Region "Friend methods"
    ''' <summary>
    ''' Copies each field found in dfi onto its property. Fields that are missing leave their
    ''' property as it was, so reloading an object merges rather than resets. dfi must not be
    ''' Nothing.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      'Initialize variables
      Dim oValue As Object = Nothing
      Dim val As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim defaultString As String = Nothing

      Dim defaultValueByte As Byte = 0
      'Retrieve STATUSCODE from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("STATUSCODE", defaultValueByte) Then
        ' The cast from Byte to the enum does no range check. A value such as 7 is stored as it is
        ' and matches none of the four named members.
        Me.STATUSCODE = CType(defaultValueByte, QueueProcessMostRecentStatusViewFormData.STATUSCODEVALUES)
      End If
      Dim defaultBoolean As Boolean = False
      'Retrieve STATUS_IS_COMPLETED from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("STATUS_IS_COMPLETED", defaultBoolean) Then
        Me.STATUS_IS_COMPLETED = defaultBoolean
      End If
      defaultBoolean = False
      'Retrieve STATUS_IS_RUNNING from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("STATUS_IS_RUNNING", defaultBoolean) Then
        Me.STATUS_IS_RUNNING = defaultBoolean
      End If
      defaultBoolean = False
      'Retrieve STATUS_IS_DID_NOT_FINISH from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("STATUS_IS_DID_NOT_FINISH", defaultBoolean) Then
        Me.STATUS_IS_DID_NOT_FINISH = defaultBoolean
      End If
      defaultBoolean = False
      'Retrieve STATUS_IS_RESULTS_CLEARED from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("STATUS_IS_RESULTS_CLEARED", defaultBoolean) Then
        Me.STATUS_IS_RESULTS_CLEARED = defaultBoolean
      End If
      defaultBoolean = False
      'Retrieve HASEXCEPTIONS from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("HASEXCEPTIONS", defaultBoolean) Then
        Me.HASEXCEPTIONS = defaultBoolean
      End If
      Dim defaultDate As DateTime? = Nothing
      'Retrieve STARTEDON from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("STARTEDON", defaultDate) Then
        Me.STARTEDON = defaultDate
      End If
      'Retrieve ENDEDON from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("ENDEDON", defaultDate) Then
        Me.ENDEDON = defaultDate
      End If
      defaultString = Nothing
      'Retrieve STATUSTEXT from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("STATUSTEXT", defaultString) Then
        Me.STATUSTEXT = defaultString
      End If
      defaultString = Nothing
      'Retrieve SERVERNAME from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("SERVERNAME", defaultString) Then
        Me.SERVERNAME = defaultString
      End If
      defaultString = Nothing
      'Retrieve LASTMESSAGE from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("LASTMESSAGE", defaultString) Then
        Me.LASTMESSAGE = defaultString
      End If
      defaultBoolean = False
      'Retrieve STATUS_IS_AVAILABLE from the DataFormItem
      If dfi.TryGetValueForPropertyAssignment("STATUS_IS_AVAILABLE", defaultBoolean) Then
        Me.STATUS_IS_AVAILABLE = defaultBoolean
      End If
    End Sub
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub
#End Region
  End Class
End Namespace
