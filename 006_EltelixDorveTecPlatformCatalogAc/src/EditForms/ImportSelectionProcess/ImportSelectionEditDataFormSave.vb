' Declares a save activity for ImportSelectionEditDataFormData whose save behaviour comes entirely
' from EditFormSave. The class adds only the designer binding and three constant catalog strings
' naming the form, describing it and giving its record type. It declares no arguments or copy
' logic of its own.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Catalog = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess

Namespace EditForms.ImportSelectionProcess

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportSelectionEditDataForm (Save)")> _
    <DesignerAttribute(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class ImportSelectionEditDataFormSave
        Inherits EditFormSave(Of ImportSelectionEditDataFormData)

        ''' <summary>
        ''' Each property returns a constant string, so its value never varies between instances or
        ''' runs.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Import Selection Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits an import selection process."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Import Selection Process"
            End Get
        End Property
    End Class

End Namespace
