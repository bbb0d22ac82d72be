' Wraps the record operation workflow trigger add form as two workflow activities that fill a
' RecordOperationWorkflowTriggerAddFormData from bound arguments.
' RecordOperationWorkflowTriggerAddForm loads the form data through the web API client, using only
' the provider, and also copies WORKFLOWID and RECORDOPERATIONID into it.
' RecordOperationWorkflowTriggerAddFormAssignValues only does the copying, onto data obtained
' elsewhere. Both classes copy the same two fields under the same rule, so a field added to one
' needs adding to the other.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.RecordOperationWorkflowTrigger

Namespace AddForms.RecordOperationWorkflowTrigger
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RecordOperationWorkflowTriggerAddForm")> _
  <Global.System.ComponentModel.Designer(GetType(AddFormDesigner))> _
  Public NotInheritable Class RecordOperationWorkflowTriggerAddForm
      Inherits AddForm(Of RecordOperationWorkflowTriggerAddFormData)

    Public Property WORKFLOWID As InArgument(Of Global.System.Nullable(Of System.Guid))
    
    Public Property RECORDOPERATIONID As InArgument(Of Global.System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Copies an argument only when an expression is bound to it. An unbound argument leaves the
    ''' matching field of fd untouched, while one bound to an expression that yields Nothing clears
    ''' that field.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As RecordOperationWorkflowTriggerAddFormData)
      If WORKFLOWID.Expression IsNot Nothing Then
        fd.WORKFLOWID = WORKFLOWID.Get(context)
      End If
      
      If RECORDOPERATIONID.Expression IsNot Nothing Then
        fd.RECORDOPERATIONID = RECORDOPERATIONID.Get(context)
      End If
      
    End Sub
    
    ''' <summary>
    ''' The context and contextRecordId parameters go unused, which fits the empty context record
    ''' type below: this form loads with the provider alone.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, contextRecordId As String) As RecordOperationWorkflowTriggerAddFormData
      Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.RecordOperationWorkflowTrigger.RecordOperationWorkflowTriggerAddForm.LoadData(provider)
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Record Operation Workflow Trigger Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Used to define a work flow trigger based on a record operation"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Record Operation Workflow Trigger"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        ' An empty string here marks a form that has no context record.
        Return ""
      End Get
    End Property
  
  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RecordOperationWorkflowTriggerAddForm (Assign Values)")> _
  Public NotInheritable Class RecordOperationWorkflowTriggerAddFormAssignValues
      Inherits FormDataAssignValues(Of RecordOperationWorkflowTriggerAddFormData)

    Public Property WORKFLOWID As InArgument(Of Global.System.Nullable(Of System.Guid))
    
    Public Property RECORDOPERATIONID As InArgument(Of Global.System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Follows the same per-field rule as the add form activity. For example, with only WORKFLOWID
    ''' bound, fd.RECORDOPERATIONID keeps whatever value it already held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As RecordOperationWorkflowTriggerAddFormData)
      If WORKFLOWID.Expression IsNot Nothing Then
        fd.WORKFLOWID = WORKFLOWID.Get(context)
      End If
      
      If RECORDOPERATIONID.Expression IsNot Nothing Then
        fd.RECORDOPERATIONID = RECORDOPERATIONID.Get(context)
      End If
      
    End Sub
  
  End Class
  
End Namespace
