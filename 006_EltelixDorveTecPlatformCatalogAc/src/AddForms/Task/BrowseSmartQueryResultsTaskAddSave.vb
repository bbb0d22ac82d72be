' Workflow activity for saving a Browse Smart Query Results task add form. Its only code is four
' fixed catalog strings, and all other behavior comes from the AddFormSave base, typed to
' BrowseSmartQueryResultsTaskAddData, the same type used by the load and assign-values activities.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Task

    ''' <summary>
    ''' Creates a 'Browse Query Results' task for the given smart query instance and assigns it to the selected system roles.
    ''' </summary>
    <Designer(GetType(AddFormSaveDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BrowseSmartQueryResultsTaskAdd (Save)")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BrowseSmartQueryResultsTaskAddSave
        Inherits AddFormSave(Of WebApiClient.AddForms.Task.BrowseSmartQueryResultsTaskAddData)

        ''' <summary>
        ''' The name, description, record type Task and context record type Smart Query Instance
        ''' match BrowseSmartQueryResultsTaskAddLoad word for word. Changing one copy alone makes
        ''' the two activities describe the spec differently.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Browse Smart Query Results Task Add"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Creates a 'Browse Query Results' task for the given smart query instance and assigns it to the selected system roles"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Task"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Smart Query Instance"
            End Get
        End Property
    End Class
End Namespace
