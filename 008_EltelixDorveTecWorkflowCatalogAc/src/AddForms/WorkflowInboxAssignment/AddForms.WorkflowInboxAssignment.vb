' Exposes the workflow inbox assignment add form as four workflow activities that share
' WorkflowInboxAssignmentAddFormData. WorkflowInboxAssignmentAddFormLoad fetches the form data for
' a context record. WorkflowInboxAssignmentAddFormAssignValues copies bound arguments onto
' existing data. WorkflowInboxAssignmentAddForm does both the load and the copy.
' WorkflowInboxAssignmentAddFormSave overrides only the catalog properties. The three classes that
' describe the catalog spec return identical name, description, record type and context record
' type strings, so an edit to one should be mirrored in the others. Both load paths pass
' contextRecordId through to the web API client.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.WorkflowInboxAssignment

Namespace AddForms.WorkflowInboxAssignment

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "WorkflowInboxAssignmentAddForm (Load)")> _
  <Global.System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
  Public NotInheritable Class WorkflowInboxAssignmentAddFormLoad
      Inherits AddFormLoad(Of WorkflowInboxAssignmentAddFormData)


    ''' <summary>
    ''' Passes contextRecordId along with the provider, unlike the provider-only loads of forms
    ''' without a context record; the context parameter is not used.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, contextRecordId As String) As WorkflowInboxAssignmentAddFormData
      Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.WorkflowInboxAssignment.WorkflowInboxAssignmentAddForm.LoadData(provider, contextRecordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Workflow Inbox Assignment Add Form"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Used for adding a new Workflow Inbox Assignment"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Workflow Inbox Assignment"
      End Get
    End Property
  
    ''' <summary>
    ''' Names the type of the context record, here a workflow inbox. Both loads in this file forward
    ''' contextRecordId to LoadData, so this value must stay non-empty.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Workflow Inbox"
      End Get
    End Property
    
  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowInboxAssignmentAddForm")> _
  <Global.System.ComponentModel.Designer(GetType(AddFormDesigner))> _
  Public NotInheritable Class WorkflowInboxAssignmentAddForm
      Inherits AddForm(Of WorkflowInboxAssignmentAddFormData)

    ''' <summary>
    ''' Unlike the nullable Guid arguments, this enum type has no null state, so binding it always
    ''' writes a value; leaving it unbound is the only way to keep fd's current code.
    ''' </summary>
    Public Property ASSIGNMENTTYPECODE As InArgument(Of WorkflowInboxAssignmentAddFormData.ASSIGNMENTTYPECODEVALUES)
    
    Public Property APPUSERID As InArgument(Of Global.System.Nullable(Of System.Guid))
    
    Public Property SYSTEMROLEID As InArgument(Of Global.System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Each of the three fields is set only when its argument has a bound expression. For instance,
    ''' binding APPUSERID alone leaves fd.ASSIGNMENTTYPECODE and fd.SYSTEMROLEID as they were, and
    ''' binding SYSTEMROLEID to an expression that yields Nothing clears that field.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WorkflowInboxAssignmentAddFormData)
      If ASSIGNMENTTYPECODE.Expression IsNot Nothing Then
        fd.ASSIGNMENTTYPECODE = ASSIGNMENTTYPECODE.Get(context)
      End If
      
      If APPUSERID.Expression IsNot Nothing Then
        fd.APPUSERID = APPUSERID.Get(context)
      End If
      
      If SYSTEMROLEID.Expression IsNot Nothing Then
        fd.SYSTEMROLEID = SYSTEMROLEID.Get(context)
      End If
      
    End Sub
    
    ''' <summary>
    ''' Makes the same LoadData call, with the provider and contextRecordId, as the Load activity
    ''' above.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, contextRecordId As String) As WorkflowInboxAssignmentAddFormData
      Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.WorkflowInboxAssignment.WorkflowInboxAssignmentAddForm.LoadData(provider, contextRecordId)
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Workflow Inbox Assignment Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Used for adding a new Workflow Inbox Assignment"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Workflow Inbox Assignment"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Workflow Inbox"
      End Get
    End Property
  
  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "WorkflowInboxAssignmentAddForm (Assign Values)")> _
  Public NotInheritable Class WorkflowInboxAssignmentAddFormAssignValues
      Inherits FormDataAssignValues(Of WorkflowInboxAssignmentAddFormData)

    Public Property ASSIGNMENTTYPECODE As InArgument(Of WorkflowInboxAssignmentAddFormData.ASSIGNMENTTYPECODEVALUES)
    
    Public Property APPUSERID As InArgument(Of Global.System.Nullable(Of System.Guid))
    
    Public Property SYSTEMROLEID As InArgument(Of Global.System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Repeats the add form's rule field by field. The set of guarded copies here must match
    ''' WorkflowInboxAssignmentAddForm's arguments, or the two activities will fill different
    ''' fields.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WorkflowInboxAssignmentAddFormData)
      If ASSIGNMENTTYPECODE.Expression IsNot Nothing Then
        fd.ASSIGNMENTTYPECODE = ASSIGNMENTTYPECODE.Get(context)
      End If
      
      If APPUSERID.Expression IsNot Nothing Then
        fd.APPUSERID = APPUSERID.Get(context)
      End If
      
      If SYSTEMROLEID.Expression IsNot Nothing Then
        fd.SYSTEMROLEID = SYSTEMROLEID.Get(context)
      End If
      
    End Sub
  
  End Class

  ''' <summary>
  ''' Declares no arguments and no load of its own. It only overrides the four catalog properties,
  ''' which match those of the load and add form activities above.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowInboxAssignmentAddForm (Save)")>
  <Global.System.ComponentModel.Designer(GetType(AddFormSaveDesigner))>
  Public NotInheritable Class WorkflowInboxAssignmentAddFormSave
    Inherits AddFormSave(Of WorkflowInboxAssignmentAddFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Workflow Inbox Assignment Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Used for adding a new Workflow Inbox Assignment"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Workflow Inbox Assignment"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Workflow Inbox"
      End Get
    End Property
  End Class


End Namespace
