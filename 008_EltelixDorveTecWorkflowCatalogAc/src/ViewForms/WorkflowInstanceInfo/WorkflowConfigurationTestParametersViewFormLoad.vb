' Fetches the configuration test parameters view form of a workflow instance as a workflow
' activity. ExecuteDataFormLoad is reached through the ViewFormLoad base. It sends the service
' provider and record ID to the WorkflowConfigurationTestParametersViewForm client and returns the
' resulting data object without changes, ignoring the activity context. The name, description and
' record type properties are constant strings listed in the catalog.
#Region " Imports "

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.ViewForms.WorkflowInstanceInfo

#End Region

Namespace ViewForms.WorkflowInstanceInfo

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "WorkflowConfigurationTestParametersViewForm (Load)")> _
  <System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
  Public NotInheritable Class WorkflowConfigurationTestParametersViewFormLoad
    Inherits ViewFormLoad(Of WorkflowConfigurationTestParametersViewFormData)


#Region " Method Overrides "

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As WorkflowConfigurationTestParametersViewFormData

      Dim result As WorkflowConfigurationTestParametersViewFormData = WebApiClient.ViewForms.WorkflowInstanceInfo.WorkflowConfigurationTestParametersViewForm.LoadData(provider, recordId)

      Return result

    End Function

#End Region

#Region " Properties "

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Configuration Test Parameters View Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Returns the values specified on the workflow start add form."
      End Get
    End Property

    ''' <summary>
    ''' Returns the same record type string as WorkflowInstancePageSummaryViewFormLoad, so both
    ''' forms are declared against one record type.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Workflow Instance Info"
      End Get
    End Property

#End Region

  End Class

End Namespace
