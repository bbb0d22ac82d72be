' Carries two nullable flags read from one view form's data item. Construction from a reply, an
' item or an XML string leads to SetValues, which sets each flag only when its field can be read.
' DataFormInstanceID links this data to WorkflowDataSetsExistViewDataForm through that form's
' SpecId.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Namespace ViewForms.TopLevel
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class WorkflowDataSetsExistViewDataFormData
    Inherits ViewFormData


  ''' <summary>
  ''' Nothing means the field was not read. False means the field was read and was false.
  ''' </summary>
  Private _WEBAPICLIENTSDATASETEXISTS As System.Nullable(Of Boolean)
  Public Property WEBAPICLIENTSDATASETEXISTS() As System.Nullable(Of Boolean)
    Get
      Return _WEBAPICLIENTSDATASETEXISTS
    End Get
    Set(ByVal value As System.Nullable(Of Boolean))
      _WEBAPICLIENTSDATASETEXISTS = value
    End Set
  End Property

  Private _WORKFLOWACTIVITIESDATASETEXISTS As System.Nullable(Of Boolean)
  Public Property WORKFLOWACTIVITIESDATASETEXISTS() As System.Nullable(Of Boolean)
    Get
      Return _WORKFLOWACTIVITIESDATASETEXISTS
    End Get
    Set(ByVal value As System.Nullable(Of Boolean))
      _WORKFLOWACTIVITIESDATASETEXISTS = value
    End Set
  End Property

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
    MyBase.New()
    ' A null reply, or a reply with no item, leaves both flags Nothing.
    If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
      SetValues(reply.DataFormItem)
    End If
  End Sub

  Public Sub New(ByVal dataFormItemXml As String)
    MyBase.New()
    ' Passes the XML text to the string overload of SetValuesFromDataFormItem.
    SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

  'This is key. It ties this form data to the form. Don't change the spec id or you'll break that tie.
  Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
    Get
      Return WorkflowDataSetsExistViewDataForm.SpecId
    End Get
  End Property

  ''' <summary>
  ''' Each flag is assigned only when TryGetValueForPropertyAssignment succeeds. A missing field
  ''' leaves that flag at its earlier value, which is Nothing on a new object.
  ''' </summary>
  Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    Dim temp As Object = Nothing
    Dim dffv As DataFormFieldValue = Nothing
    Dim boolValue As Boolean

    temp = Nothing
    dffv = Nothing

    ' Assigning Nothing to a Boolean sets it to False, so this resets the local before each
    ' lookup.
    boolValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTSDATASETEXISTS", boolValue) Then
      Me.WEBAPICLIENTSDATASETEXISTS = boolValue
    End If

    boolValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("WORKFLOWACTIVITIESDATASETEXISTS", boolValue) Then
      Me.WORKFLOWACTIVITIESDATASETEXISTS = boolValue
    End If


  End Sub

  ''' <summary>
  ''' The base type's entry point for filling from an item; it forwards to SetValues.
  ''' </summary>
  Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
    Me.SetValues(dataFormItem)
  End Sub

End Class
End Namespace
