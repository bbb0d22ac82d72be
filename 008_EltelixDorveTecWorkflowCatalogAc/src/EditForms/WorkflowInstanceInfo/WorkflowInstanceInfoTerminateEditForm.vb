' Exposes the workflow-instance terminate form as four workflow activities built on
' WorkflowInstanceInfoTerminateEditFormData. A Save activity adds only catalog descriptors to its
' base. A Load activity fetches the form data for a record through the web API client's static
' LoadData. An edit-form activity loads that data and fills in the termination reason. An Assign
' Values activity fills in the reason alone, and both copy it only when the workflow has bound the
' argument. All four report the same catalog name, description and record type. Option Strict Off
' permits late binding and implicit narrowing conversions.
Option Strict Off

Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowInstanceInfo
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace EditForms.WorkflowInstanceInfo
''' <Created_For_Version>2.90</Created_For_Version>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
  ComponentModel.Designer(GetType(EditFormSaveDesigner)),
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowInstanceInfoTerminateEditForm (Save)")>
Public NotInheritable Class WorkflowInstanceInfoTerminateEditFormSave
  Inherits EditFormSave(Of WorkflowInstanceInfoTerminateEditFormData)

  ''' <summary>
  ''' Only these descriptors are overridden here; every other behavior of the Save activity comes
  ''' from EditFormSave.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Workflow Instance Info Terminate Edit Form"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Terminates a workflow for the reason given."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType() As String
    Get
      Return "Workflow Instance Info"
    End Get
  End Property
End Class


''' <summary>
''' The Load activity adds no fields of its own; it only retrieves data for a record id.
''' </summary>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),
  ComponentModel.Designer(GetType(EditFormLoadDesigner)),
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "WorkflowInstanceInfoTerminateEditForm (Load)")>
Public NotInheritable Class WorkflowInstanceInfoTerminateEditFormLoad
  Inherits EditFormLoad(Of WorkflowInstanceInfoTerminateEditFormData)

  ''' <summary>
  ''' Returns whatever the client's LoadData produces for recordId, with nothing validated or
  ''' defaulted here.
  ''' </summary>
  Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As WorkflowInstanceInfoTerminateEditFormData
    ' The Global-qualified path is needed because the client type shares its name with the
    ' edit-form activity in this namespace, which the bare name would resolve to.
    Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowInstanceInfo.WorkflowInstanceInfoTerminateEditForm.LoadData(provider, recordId)
  End Function

  ''' <summary>
  ''' Keep this string equal to the Save and edit-form activities' names so all three describe one
  ''' spec.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Workflow Instance Info Terminate Edit Form"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Terminates a workflow for the reason given."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType() As String
    Get
      Return "Workflow Instance Info"
    End Get
  End Property

End Class

'CodeGen Options: IncludeAssignValuesActivity=True FormDataTypeName=WorkflowInstanceInfoTerminateEditFormData
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
  ComponentModel.Designer(GetType(EditFormDesigner)),
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowInstanceInfoTerminateEditForm")>
Public NotInheritable Class WorkflowInstanceInfoTerminateEditForm
  Inherits EditForm(Of WorkflowInstanceInfoTerminateEditFormData)

  ''' <summary>
  ''' When left unbound (no expression), the reason on the form data is not changed.
  ''' </summary>
  Public Property REASON() As System.Activities.InArgument(Of String)

  Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WorkflowInstanceInfoTerminateEditFormData)
    ' Unbound leaves fd.REASON at its current value, for example the loaded one. A bound
    ' expression that yields Nothing sets fd.REASON to Nothing.
    If (Me.REASON.Expression IsNot Nothing) Then fd.REASON = Me.REASON.Get(context)
  End Sub

  Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As WorkflowInstanceInfoTerminateEditFormData
    ' Same call as the Load activity; within this class the bare name would refer to the class
    ' itself, hence the Global prefix.
    Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowInstanceInfo.WorkflowInstanceInfoTerminateEditForm.LoadData(provider, recordId)
  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Workflow Instance Info Terminate Edit Form"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Terminates a workflow for the reason given."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType() As String
    Get
      Return "Workflow Instance Info"
    End Get
  End Property
End Class

'CodeGen Options: AssignValuesActivityNameSuffix=AssignValues FormDataTypeName=WorkflowInstanceInfoTerminateEditFormData
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "WorkflowInstanceInfoTerminateEditForm (Assign Values)")>
Public NotInheritable Class WorkflowInstanceInfoTerminateEditFormAssignValues
  Inherits FormDataAssignValues(Of WorkflowInstanceInfoTerminateEditFormData)

  ''' <summary>
  ''' Same reason argument as the edit-form activity, for filling in form data that was loaded some
  ''' other way.
  ''' </summary>
  Public Property REASON() As System.Activities.InArgument(Of String)

  Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WorkflowInstanceInfoTerminateEditFormData)
    ' Same guard as the edit-form activity: a bound reason overwrites fd.REASON and an unbound one
    ' does not.
    If (Me.REASON.Expression IsNot Nothing) Then fd.REASON = Me.REASON.Get(context)
  End Sub
End Class

End Namespace
