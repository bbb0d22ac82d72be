Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess

Namespace AddForms.BusinessProcess

  <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
      "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
      "BusinessProcessExportGroupFilesAddForm (Save)"), _
    Designer(GetType(AddFormSaveDesigner))> _
  Public NotInheritable Class BusinessProcessExportGroupFilesAddFormSave
    Inherits AddFormSave(Of BusinessProcessExportGroupFilesAddFormData)

    Public Sub New()
      MyBase.New()
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Business Process Export Group Files Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Specifies options for downloading files grouped by values in a field for a business process export."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Business Process"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property

  End Class

  <GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", _
    "BusinessProcessExportGroupFilesAddForm (Load)"), _
    Designer(GetType(AddFormLoadDesigner))> _
  Public NotInheritable Class BusinessProcessExportGroupFilesAddFormLoad
    Inherits AddFormLoad(Of BusinessProcessExportGroupFilesAddFormData)

    Public Sub New()
      MyBase.New()
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, _
      provider As DorveTecWebServiceProvider, contextRecordId As String) As BusinessProcessExportGroupFilesAddFormData

      Dim fd As BusinessProcessExportGroupFilesAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm.LoadData(provider)

      Return fd

    End Function
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Business Process Export Group Files Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Specifies options for downloading files grouped by values in a field for a business process export."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Business Process"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property

  End Class

End Namespace
