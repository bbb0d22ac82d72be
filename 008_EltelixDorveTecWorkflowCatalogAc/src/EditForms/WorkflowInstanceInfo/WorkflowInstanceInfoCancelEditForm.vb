' Exposes the workflow-instance cancel form as three workflow activities that share
' WorkflowInstanceInfoCancelEditFormData. A Load activity fetches the form data for a record. An
' edit-form activity both loads the data and fills in the cancellation reason. An Assign Values
' activity fills in the reason without loading anything. Loading is handed to the web API client's
' static LoadData, and the reason is copied only from an argument the workflow has bound. Option
' Strict Off permits late binding and implicit narrowing conversions throughout the file.
Option Strict Off

Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowInstanceInfo
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace EditForms.WorkflowInstanceInfo
''' <Created_For_Version>2.90</Created_For_Version>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),
  ComponentModel.Designer(GetType(EditFormLoadDesigner)),
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "WorkflowInstanceInfoCancelEditForm (Load)")>
Public NotInheritable Class WorkflowInstanceInfoCancelEditFormLoad
  Inherits EditFormLoad(Of WorkflowInstanceInfoCancelEditFormData)

  ''' <summary>
  ''' Returns the form data for recordId exactly as the client's LoadData builds it, with no checks
  ''' or defaults added here.
  ''' </summary>
  Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As WorkflowInstanceInfoCancelEditFormData
    ' The Global-qualified path is needed because the client type has the same name as the
    ' edit-form activity in this namespace. Unqualified, the name would resolve to that activity
    ' class rather than the client.
    Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowInstanceInfo.WorkflowInstanceInfoCancelEditForm.LoadData(provider, recordId)
  End Function

  ''' <summary>
  ''' These name, description and record-type strings match the edit-form activity's below, so both
  ''' activities report the same catalog spec.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Workflow Instance Info Cancel Edit Form"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Cancels a workflow for the reason given."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType() As String
    Get
      Return "Workflow Instance Info"
    End Get
  End Property

End Class

'CodeGen Options: IncludeAssignValuesActivity=True FormDataTypeName=WorkflowInstanceInfoCancelEditFormData
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
  ComponentModel.Designer(GetType(EditFormDesigner)),
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowInstanceInfoCancelEditForm")>
Public NotInheritable Class WorkflowInstanceInfoCancelEditForm
  Inherits EditForm(Of WorkflowInstanceInfoCancelEditFormData)

  ''' <summary>
  ''' When unbound (no expression), this leaves the reason on the form data untouched.
  ''' </summary>
  Public Property REASON() As System.Activities.InArgument(Of String)

  Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WorkflowInstanceInfoCancelEditFormData)
    ' The Expression check separates unbound from bound-to-Nothing. Unbound leaves fd.REASON as it
    ' was, for example the loaded value. An expression yielding Nothing sets fd.REASON to Nothing.
    If (Me.REASON.Expression IsNot Nothing) Then fd.REASON = Me.REASON.Get(context)
  End Sub

  Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As WorkflowInstanceInfoCancelEditFormData
    ' Same delegation as the Load activity; inside this class the Global prefix keeps the call
    ' from resolving to this class's own name.
    Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowInstanceInfo.WorkflowInstanceInfoCancelEditForm.LoadData(provider, recordId)
  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Workflow Instance Info Cancel Edit Form"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Cancels a workflow for the reason given."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType() As String
    Get
      Return "Workflow Instance Info"
    End Get
  End Property
End Class

'CodeGen Options: AssignValuesActivityNameSuffix=AssignValues FormDataTypeName=WorkflowInstanceInfoCancelEditFormData
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "WorkflowInstanceInfoCancelEditForm (Assign Values)")>
Public NotInheritable Class WorkflowInstanceInfoCancelEditFormAssignValues
  Inherits FormDataAssignValues(Of WorkflowInstanceInfoCancelEditFormData)

  ''' <summary>
  ''' Same reason argument as the edit-form activity, for workflows that fill in form data obtained
  ''' elsewhere.
  ''' </summary>
  Public Property REASON() As System.Activities.InArgument(Of String)

  Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WorkflowInstanceInfoCancelEditFormData)
    ' Same rule as the edit-form activity: only a bound reason overwrites fd.REASON.
    If (Me.REASON.Expression IsNot Nothing) Then fd.REASON = Me.REASON.Get(context)
  End Sub
End Class

End Namespace
