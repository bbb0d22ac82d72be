' Defines workflow activities for the batch workflow state edit form, split the same way as the
' batch workflow forms. A Save activity carries only catalog strings, and a Load activity fetches
' form data for a record id through the web API client. An AssignValues activity copies bound
' arguments onto form data, and a combined edit activity does both the load and the assignment.
' The editable fields are the state's name and three nullable flags. Every activity here that
' overrides the catalog properties returns the same three strings.
#Region "Using directives"

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
#End Region

Namespace EditForms.BatchWorkflowState

  ''' <summary>
  ''' Inherits all save behaviour from EditFormSave and sets only the catalog metadata.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowStateEditForm (Save)")> _
  <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
  Public NotInheritable Class BatchWorkflowStateEditFormSave
    Inherits EditFormSave(Of BatchWorkflowStateEditFormData)

#Region "Catalog Overrides"

    Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch Workflow State Edit Form"
      End Get
    End Property

    Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Edit dataform template for editing a batch workflow state."
      End Get
    End Property

    Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch Workflow State"
      End Get
    End Property

#End Region 'Catalog Overrides

  End Class

  <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.4.02.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchWorkflowStateEditForm (Load)")> _
  <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
  Public NotInheritable Class BatchWorkflowStateEditFormLoad
    Inherits EditFormLoad(Of BatchWorkflowStateEditFormData)

#Region "Methods"

    ''' <summary>
    ''' The bare name BatchWorkflowStateEditForm would resolve to the activity class of that name in
    ''' this namespace. The Global-qualified path reaches the web API client's LoadData, whose
    ''' result is returned unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As BatchWorkflowStateEditFormData
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStateEditForm.LoadData(provider, recordId)
    End Function

#End Region 'Methods

#Region "Catalog Overrides"

    Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch Workflow State Edit Form"
      End Get
    End Property

    Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Edit dataform template for editing a batch workflow state."
      End Get
    End Property

    Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch Workflow State"
      End Get
    End Property

#End Region 'Catalog Overrides

  End Class

  ''' <summary>
  ''' Has the same four arguments as BatchWorkflowStateEditForm. Keep the two argument lists and
  ''' copy blocks matched so both activities write the same fields.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchWorkflowStateEditForm (Assign Values)")> _
  Public NotInheritable Class BatchWorkflowStateEditFormAssignValues
    Inherits FormDataAssignValues(Of BatchWorkflowStateEditFormData)

#Region "Properties"

    Public Property NAME As InArgument(Of String)
    ''' <summary>
    ''' With Boolean?, a bound expression that evaluates to Nothing stores Nothing in the form data
    ''' rather than False. An unbound argument is skipped entirely.
    ''' </summary>
    Public Property ALLOWCOMMIT As InArgument(Of Boolean?)
    Public Property ISINITIALSTATE As InArgument(Of Boolean?)
    Public Property ALLOWEDIT As InArgument(Of Boolean?)

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Example: if ISINITIALSTATE is bound to True and the others are left unbound, only
    ''' fd.ISINITIALSTATE changes. NAME, ALLOWCOMMIT and ALLOWEDIT keep whatever fd held when it was
    ''' passed in.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStateEditFormData)
      If NAME.Expression IsNot Nothing Then
        fd.NAME = NAME.Get(context)
      End If
      If ALLOWCOMMIT.Expression IsNot Nothing Then
        fd.ALLOWCOMMIT = ALLOWCOMMIT.Get(context)
      End If
      If ISINITIALSTATE.Expression IsNot Nothing Then
        fd.ISINITIALSTATE = ISINITIALSTATE.Get(context)
      End If
      If ALLOWEDIT.Expression IsNot Nothing Then
        fd.ALLOWEDIT = ALLOWEDIT.Get(context)
      End If
    End Sub

#End Region 'Methods

  End Class

  <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowStateEditForm")> _
  <System.ComponentModel.Designer(GetType(EditFormDesigner))>
  Public NotInheritable Class BatchWorkflowStateEditForm
    Inherits EditForm(Of BatchWorkflowStateEditFormData)

    #Region "Properties"

    Public Property NAME As InArgument(Of String)
    Public Property ALLOWCOMMIT As InArgument(Of Boolean?)
    Public Property ISINITIALSTATE As InArgument(Of Boolean?)
    Public Property ALLOWEDIT As InArgument(Of Boolean?)

    #End Region 'Properties

    #Region "Methods"

    ''' <summary>
    ''' Follows the same rule as the AssignValues activity: whether an argument is bound, not its
    ''' value, decides if a field is written. A bound flag that evaluates to Nothing still
    ''' overwrites the stored value.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStateEditFormData)
      If NAME.Expression IsNot Nothing Then
        fd.NAME = NAME.Get(context)
      End If

      If ALLOWCOMMIT.Expression IsNot Nothing Then
        fd.ALLOWCOMMIT = ALLOWCOMMIT.Get(context)
      End If

      If ISINITIALSTATE.Expression IsNot Nothing Then
        fd.ISINITIALSTATE = ISINITIALSTATE.Get(context)
      End If

      If ALLOWEDIT.Expression IsNot Nothing Then
        fd.ALLOWEDIT = ALLOWEDIT.Get(context)
      End If
    End Sub

    ''' <summary>
    ''' Nothing here catches errors, so an exception from the provider call reaches the caller.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As BatchWorkflowStateEditFormData
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStateEditForm.LoadData(provider, recordId)
    End Function

#End Region 'Methods

#Region "Catalog Overrides"

    ''' <summary>
    ''' These strings are constants shared with the Save and Load activities, and nothing here
    ''' derives them from the loaded state.
    ''' </summary>
    Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch Workflow State Edit Form"
      End Get
    End Property

    Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Edit dataform template for editing a batch workflow state."
      End Get
    End Property

    Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch Workflow State"
      End Get
    End Property

#End Region 'Catalog Overrides

  End Class

End Namespace
