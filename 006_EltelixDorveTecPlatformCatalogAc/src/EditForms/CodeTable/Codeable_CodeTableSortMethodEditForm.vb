' Load-only activity for the code table sort method form. It returns whatever the web API client's
' CodeTableSortMethodEditForm.LoadData gives for the provider and record id. It repeats the
' catalog strings of the save and combined classes word for word.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CodeTable
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.CodeTable
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")> <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CodeTableSortMethodEditForm (Load)")> <Designer(GetType(EditFormLoadDesigner))> Public NotInheritable Class CodeTableSortMethodEditFormLoad
    Inherits EditFormLoad(Of CodeTableSortMethodEditFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CodeTableSortMethodEditFormData
      ' Global avoids binding to the CodeTableSortMethodEditForm activity that shares this
      ' namespace; the context argument is not used.
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CodeTable.CodeTableSortMethodEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Code Table Sort Method Edit Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Allows changing the sort method for a code table (alpha or user-defined)."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Code Table"
      End Get
    End Property
  End Class
End Namespace
