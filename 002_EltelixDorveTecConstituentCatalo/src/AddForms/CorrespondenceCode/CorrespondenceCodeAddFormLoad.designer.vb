Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.CatalogActivities.Design
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceCode

Namespace AddForms.CorrespondenceCode

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
   Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "CorrespondenceCodeAddForm (Load)")> _
  <Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
  Public NotInheritable Class CorrespondenceCodeAddFormLoad
    Inherits AddFormLoad(Of CorrespondenceCodeAddFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As CorrespondenceCodeAddFormData
      Dim data As CorrespondenceCodeAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceCode.CorrespondenceCodeAddForm.LoadData(provider)
      Return data
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Correspondence Code Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template is used to add a correspondence code."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Correspondence Code"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property

  End Class

End Namespace
