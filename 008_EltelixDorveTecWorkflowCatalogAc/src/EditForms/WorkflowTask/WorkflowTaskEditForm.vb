' Exposes the workflow task edit form as three workflow activities around
' WorkflowTaskEditFormData. A Save activity adds only catalog descriptors to its base. A Load
' activity fetches a task's form data through the web API client's static LoadData. An Assign
' Values activity copies up to nine task fields from workflow arguments into that data. Here
' assigning values is a separate activity from loading, so a workflow loads first and then
' assigns. Each field is copied only when its argument is bound, so unbound fields keep their
' loaded values.
Option Strict Off

Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowTask
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace EditForms.WorkflowTask
''' <Created_For_Version>2.90</Created_For_Version>
' CodeGen Options: 
' _displayType:EditForm
' _formDesignerTypeName:DERIVED
' _generateLoadActivity:True
' _generateSaveActivity:True
' _hasPostSave:False
' _recordType:Workflow Task
' _templateTypes:Load and Save Templates
' _templateName:Load and Save Templates
' _hasValidatingSubRecords:False

<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 ComponentModel.Designer(GetType(EditFormSaveDesigner)),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowTaskEditForm (Save)")>
Public NotInheritable Class WorkflowTaskEditFormSave
  Inherits EditFormSave(Of WorkflowTaskEditFormData)

  ''' <summary>
  ''' The Save activity overrides only these descriptors; the rest comes from EditFormSave. The
  ''' strings match the Load activity's.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Workflow Task Edit Form"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Used for editing the given Workflow Task"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType() As String
    Get
      Return "Workflow Task"
    End Get
  End Property
End Class

<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),
 ComponentModel.Designer(GetType(EditFormLoadDesigner)),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "WorkflowTaskEditForm (Load)")>
Public NotInheritable Class WorkflowTaskEditFormLoad
  Inherits EditFormLoad(Of WorkflowTaskEditFormData)

  ''' <summary>
  ''' Returns the client's LoadData result for recordId unchanged, with no validation or defaults
  ''' added.
  ''' </summary>
  Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As WorkflowTaskEditFormData
    ' The Global-qualified path reaches the client's WorkflowTaskEditForm type directly rather
    ' than through name lookup in this namespace.
    Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowTask.WorkflowTaskEditForm.LoadData(provider, recordId)
  End Function

  ''' <summary>
  ''' Keep these three strings identical to the Save activity's so both describe one catalog spec.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Workflow Task Edit Form"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Used for editing the given Workflow Task"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType() As String
    Get
      Return "Workflow Task"
    End Get
  End Property
End Class

'CodeGen Options: IncludeAssignValuesActivity=True FormDataTypeName=WorkflowTaskEditFormData
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "WorkflowTaskEditForm (Assign Values)")>
Public NotInheritable Class WorkflowTaskEditFormAssignValues
  Inherits FormDataAssignValues(Of WorkflowTaskEditFormData)

  ''' <summary>
  ''' Nullable argument types let a bound expression clear a field by yielding Nothing, not only set
  ''' it.
  ''' </summary>
  Public Property BBWORKFLOWINSTANCEINFOID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

  Public Property WORKFLOWINBOXID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

  Public Property TASKSUBJECT() As System.Activities.InArgument(Of String)

  Public Property TASKDESCRIPTION() As System.Activities.InArgument(Of String)

  ''' <summary>
  ''' A bound expression yielding Nothing sets COMPLETED to Nothing, which is distinct from False.
  ''' </summary>
  Public Property COMPLETED() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

  ''' <summary>
  ''' Date values pass straight through; no time-zone or range adjustment happens here.
  ''' </summary>
  Public Property DATEASSIGNED() As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))

  Public Property DATEDUE() As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))

  Public Property DATECOMPLETED() As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))

  Public Property CATEGORY() As System.Activities.InArgument(Of String)

  ''' <summary>
  ''' Each field is guarded on its own. For example, a workflow that binds only COMPLETED and
  ''' DATECOMPLETED changes those two fields and leaves the other seven as fd already held them.
  ''' </summary>
  Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WorkflowTaskEditFormData)
    If (Me.BBWORKFLOWINSTANCEINFOID.Expression IsNot Nothing) Then fd.BBWORKFLOWINSTANCEINFOID = Me.BBWORKFLOWINSTANCEINFOID.Get(context)
    If (Me.WORKFLOWINBOXID.Expression IsNot Nothing) Then fd.WORKFLOWINBOXID = Me.WORKFLOWINBOXID.Get(context)
    If (Me.TASKSUBJECT.Expression IsNot Nothing) Then fd.TASKSUBJECT = Me.TASKSUBJECT.Get(context)
    If (Me.TASKDESCRIPTION.Expression IsNot Nothing) Then fd.TASKDESCRIPTION = Me.TASKDESCRIPTION.Get(context)
    ' COMPLETED and DATECOMPLETED are copied independently, and nothing here keeps them consistent
    ' with each other.
    If (Me.COMPLETED.Expression IsNot Nothing) Then fd.COMPLETED = Me.COMPLETED.Get(context)
    If (Me.DATEASSIGNED.Expression IsNot Nothing) Then fd.DATEASSIGNED = Me.DATEASSIGNED.Get(context)
    If (Me.DATEDUE.Expression IsNot Nothing) Then fd.DATEDUE = Me.DATEDUE.Get(context)
    If (Me.DATECOMPLETED.Expression IsNot Nothing) Then fd.DATECOMPLETED = Me.DATECOMPLETED.Get(context)
    ' As with the other eight fields, an unbound CATEGORY keeps its current value, while a bound
    ' one overwrites it, even with Nothing.
    If (Me.CATEGORY.Expression IsNot Nothing) Then fd.CATEGORY = Me.CATEGORY.Get(context)
  End Sub
End Class

End Namespace
