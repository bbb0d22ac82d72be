' Loads the summary view form shown for a workflow instance. The ViewFormLoad base calls
' ExecuteDataFormLoad, which forwards the service provider and record ID to the
' WorkflowInstancePageSummaryViewForm client. It returns the
' WorkflowInstancePageSummaryViewFormData it gets back unchanged, and the activity context
' parameter is never read. The catalog name, description and record type come from fixed strings.
#Region " Imports "

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.ViewForms.WorkflowInstanceInfo

#End Region

Namespace ViewForms.WorkflowInstanceInfo

  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "WorkflowInstancePageSummaryViewForm (Load)")> _
  <System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
  Public NotInheritable Class WorkflowInstancePageSummaryViewFormLoad
    Inherits ViewFormLoad(Of WorkflowInstancePageSummaryViewFormData)
    
#Region " Method Overrides "

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As WorkflowInstancePageSummaryViewFormData

      Dim result As WorkflowInstancePageSummaryViewFormData = WebApiClient.ViewForms.WorkflowInstanceInfo.WorkflowInstancePageSummaryViewForm.LoadData(provider, recordId)

      Return result

    End Function

#End Region

#Region " Properties "

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Instance Page Summary View Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Used on the Workflow Instance Info page"
      End Get
    End Property

    ''' <summary>
    ''' Matches the record type of WorkflowConfigurationTestParametersViewFormLoad, the other form
    ''' here declared for workflow instance info records.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Workflow Instance Info"
      End Get
    End Property

#End Region

  End Class

End Namespace
