' Loads a workflow inbox assignment view form for use in a workflow. When the ViewFormLoad base
' invokes ExecuteDataFormLoad, the record ID and service provider go straight to the
' WorkflowInboxAssignmentViewForm client. The WorkflowInboxAssignmentViewFormData it returns is
' handed back untouched, and the activity context is not read. Fixed strings give the catalog
' name, the description and the record type the form applies to.
#Region " Imports "

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.ViewForms.WorkflowInboxAssignment

#End Region

Namespace ViewForms.WorkflowInboxAssignment

  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "WorkflowInboxAssignmentViewForm (Load)")> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
  <System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
  Public NotInheritable Class WorkflowInboxAssignmentViewFormLoad
    Inherits ViewFormLoad(Of WorkflowInboxAssignmentViewFormData)

#Region " Method Overrides "

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As WorkflowInboxAssignmentViewFormData

      ' The record ID is forwarded exactly as received; this method makes no check for Nothing or
      ' an empty value before the call.
      Dim result As WorkflowInboxAssignmentViewFormData = WebApiClient.ViewForms.WorkflowInboxAssignment.WorkflowInboxAssignmentViewForm.LoadData(provider, recordId)

      Return result

    End Function

#End Region

#Region " Properties "

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Inbox Assignment View Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Used for viewing a given Workflow Inbox Assignment"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Workflow Inbox Assignment"
      End Get
    End Property

#End Region

  End Class

End Namespace
