#If TargetFramework <> "2.0" Then
#End If
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.RecordOperation
  ''' <summary>
  ''' Represents a strongly-typed set of data values from an instance of a RECORD_OPERATION_PAGE_EXPRESSION_VIEW data form.
  ''' </summary>

  <System.CodeDom.Compiler.GeneratedCode("PrireRixWeb", "2010.7.1.0")>
  Public NotInheritable Class RecordOperationPageExpressionViewFormData
    Inherits ViewFormData
#Region "Private class variables - one for each PrireRix field"
    Private _NAME As String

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
      ' A missing reply, or a reply without a DataFormItem, leaves NAME unset and raises no error.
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
    ''' Read from RecordOperationPageExpressionViewForm so this data type and its form class always
    ''' report the same ID.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return RecordOperationPageExpressionViewForm.SpecId
      End Get
    End Property

#End Region
#Region "Friend methods"
    ''' <summary>
    ''' NAME is assigned only when the field is returned. Otherwise it keeps its earlier value. dfi
    ''' must not be Nothing.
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
    End Sub
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub
#End Region
  End Class
End Namespace
