' Loads a workflow inbox view form as a workflow activity. The ViewFormLoad base calls
' ExecuteDataFormLoad with the activity context, a service provider and a record ID. The method
' passes only the provider and ID to the WorkflowInboxViewForm client and returns its
' WorkflowInboxViewFormData as is, so the context goes unused. The remaining properties return
' fixed catalog name, description and record type strings.
#Region " Imports "

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.ViewForms.WorkflowInbox

#End Region

Namespace ViewForms.WorkflowInbox

  ''' <summary>
  ''' Used for viewing a given workflow inbox
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "WorkflowInboxViewForm (Load)")> _
  <System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
  Public NotInheritable Class WorkflowInboxViewFormLoad
    Inherits ViewFormLoad(Of WorkflowInboxViewFormData)

#Region " Method Overrides "

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As WorkflowInboxViewFormData

      ' Nothing in this method catches errors, so a failure in the client call surfaces unchanged
      ' to whatever invoked ExecuteDataFormLoad.
      Dim result As WorkflowInboxViewFormData = WebApiClient.ViewForms.WorkflowInbox.WorkflowInboxViewForm.LoadData(provider, recordId)

      Return result

    End Function

#End Region

#Region " Properties "

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Inbox View Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Used for viewing a given workflow inbox"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Workflow Inbox"
      End Get
    End Property

#End Region

  End Class

End Namespace
