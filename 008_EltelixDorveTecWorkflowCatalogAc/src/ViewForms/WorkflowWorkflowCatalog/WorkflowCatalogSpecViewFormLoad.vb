' Loads the view form describing a workflow catalog spec as a workflow activity. The ViewFormLoad
' base calls ExecuteDataFormLoad, which hands the service provider and record ID to the
' WorkflowCatalogSpecViewForm client. It returns the WorkflowCatalogSpecViewFormData as received,
' and the context argument is not used. Fixed strings give the catalog name, description and
' record type.
#Region " Imports "

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.ViewForms.WorkflowWorkflowCatalog

#End Region

Namespace ViewForms.WorkflowWorkflowCatalog

  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "WorkflowCatalogSpecViewForm (Load)")> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
  <System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
  Public NotInheritable Class WorkflowCatalogSpecViewFormLoad
    Inherits ViewFormLoad(Of WorkflowCatalogSpecViewFormData)

#Region " Method Overrides "

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As WorkflowCatalogSpecViewFormData

      Dim result As WorkflowCatalogSpecViewFormData = WebApiClient.ViewForms.WorkflowWorkflowCatalog.WorkflowCatalogSpecViewForm.LoadData(provider, recordId)

      Return result

    End Function

#End Region

#Region " Properties "

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Catalog Spec View Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Returns information about the workflow catalog spec"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        ' Visual Basic string literals have no escape sequences, so the backslash stays a literal
        ' character within the record type name.
        Return "Workflow\Workflow Catalog"
      End Get
    End Property

#End Region

  End Class

End Namespace
