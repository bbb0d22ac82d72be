' Provides the save step for the selection merge add form as a workflow activity over
' SelectionMergeAddDataFormData. It adds no logic of its own and only overrides the four catalog
' spec properties. Their text repeats that of the load and add-form activities for the same form.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SelectionMerge

Namespace AddForms.SelectionMerge
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SelectionMergeAddDataForm (Save)")>
    <Designer(GetType(AddFormSaveDesigner))>
    Public NotInheritable Class SelectionMergeAddDataFormSave
        Inherits AddFormSave(Of SelectionMergeAddDataFormData)

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Adds a new Selection Merge"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Selection Merge Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Selection Merge"
            End Get
        End Property

        ''' <summary>
        ''' Record Type, as on the load activity, so save and load describe the same context record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Record Type"
            End Get
        End Property
    End Class
End Namespace
