' Supplies the catalog spec text for the save step of the smart-query-instance export process add
' form. The class declares no arguments or methods, so all saving behaviour comes from
' AddFormSave, working on ExportProcessFromSmartQueryInstanceAddFormData.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace AddForms.ExportProcess

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(AddFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ExportProcessFromSmartQueryInstanceAddForm (Save)")> _
    Public NotInheritable Class ExportProcessFromSmartQueryInstanceAddFormSave
        Inherits AddFormSave(Of ExportProcessFromSmartQueryInstanceAddFormData)

        ''' <summary>
        ''' These strings match the Load and combined AddForm activities for this form, including
        ''' the trailing space in the description. Change all three together.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Export Process From Smart Query Instance Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Adds an export process. "
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Export Process"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Smart Query Instance"
            End Get
        End Property
    End Class

End Namespace
