' Workflow activity for saving a Browse Ad-hoc Query Results task add form. Its only code is four
' fixed catalog strings, and all other behavior comes from the AddFormSave base, typed to
' BrowseAdHocQueryResultsTaskAddData, the same data type used by the load and assign-values
' activities.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Task

    ''' <summary>
    ''' Creates a 'Browse Query Results' task for the given ad-hoc query and assigns it to the selected system roles
    ''' </summary>
    <Designer(GetType(AddFormSaveDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BrowseAdHocQueryResultsTaskAdd (Save)")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BrowseAdHocQueryResultsTaskAddSave
        Inherits AddFormSave(Of WebApiClient.AddForms.Task.BrowseAdHocQueryResultsTaskAddData)

        ''' <summary>
        ''' The name, description, record type Task and context record type Ad-hoc Query are
        ''' repeated word for word in the add-form and load activities. Changing one copy alone
        ''' makes them disagree.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Browse Ad-hoc Query Results Task Add"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Creates a 'Browse Query Results' task for the given ad-hoc query and assigns it to the selected system roles"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Task"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Ad-hoc Query"
            End Get
        End Property
    End Class
End Namespace
