' Workflow activity that fetches the initial ImportSelectionAddFormData for the Import Selection
' Add Form from the web API client and reports fixed catalog metadata about that form.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportSelectionProcess
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ImportSelectionProcess
  ''' <summary>
  ''' Adds a new import selection process.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ImportSelectionAddForm (Load)")> _
  <Designer(GetType(AddFormLoadDesigner))> _
  Public NotInheritable Class ImportSelectionAddFormLoad
  Inherits AddFormLoad(Of ImportSelectionAddFormData)

    ''' <summary>
    ''' The contextRecordId parameter is received but not passed on, because LoadData takes only the
    ''' provider, in line with the empty context record type below.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ImportSelectionAddFormData
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportSelectionProcess.ImportSelectionAddForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Import Selection Add Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Adds a new import selection process."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Import Selection Process"
      End Get
    End Property
    ''' <summary>
    ''' Names no context record type, which is consistent with the load ignoring contextRecordId.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property
  End Class
End Namespace
