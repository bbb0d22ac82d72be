' Provides the save activity and the combined form activity for changing a code table's sort
' method. The combined form loads its data through the web API client's
' CodeTableSortMethodEditForm.LoadData, using the provider and the record id. Its only workflow
' input, SORTMETHOD, is copied onto the form data when an expression is bound to it. Both classes
' report the same catalog name, the same description and the record type "Code Table".
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CodeTable
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.CodeTable
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CodeTableSortMethodEditForm (Save)")> <Designer(GetType(EditFormSaveDesigner))> Public NotInheritable Class CodeTableSortMethodEditFormSave
    Inherits EditFormSave(Of CodeTableSortMethodEditFormData)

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

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CodeTableSortMethodEditForm")> <Designer(GetType(EditFormDesigner))> Public NotInheritable Class CodeTableSortMethodEditForm
    Inherits EditForm(Of CodeTableSortMethodEditFormData)

    ''' <summary>
    ''' Typed as the form data's nested SORTMETHODVALUES enumeration, so a bound expression must
    ''' yield a value of that type.
    ''' </summary>
    Public Property SORTMETHOD As InArgument(Of CodeTableSortMethodEditFormData.SORTMETHODVALUES)

    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CodeTableSortMethodEditFormData)
      ' Only a bound argument overwrites fd.SORTMETHOD. If no expression is bound, the value
      ' already in fd stays, so an unbound argument never resets the sort method.
      If SORTMETHOD.Expression IsNot Nothing Then fd.SORTMETHOD = SORTMETHOD.Get(context)
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CodeTableSortMethodEditFormData
      ' Global keeps the name from binding to this enclosing class, which has the same simple
      ' name; context is not used.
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
