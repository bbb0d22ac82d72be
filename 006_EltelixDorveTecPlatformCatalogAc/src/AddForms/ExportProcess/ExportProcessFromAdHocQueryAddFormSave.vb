' Supplies the catalog spec text for the save step of the ad-hoc-query export process add form.
' The class declares no arguments or methods, so all saving behaviour comes from AddFormSave,
' working on ExportProcessFromAdHocQueryAddFormData.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace AddForms.ExportProcess

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(AddFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ExportProcessFromAdHocQueryAddForm (Save)")> _
    Public NotInheritable Class ExportProcessFromAdHocQueryAddFormSave
        Inherits AddFormSave(Of ExportProcessFromAdHocQueryAddFormData)

        ''' <summary>
        ''' These strings match the ones in ExportProcessFromAdHocQueryAddForm, so both activities
        ''' describe the same spec. Edit them together.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Export Process From Ad-hoc Query Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Adds an export process from an existing ad-hoc query."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Export Process"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Ad-hoc Query"
            End Get
        End Property
    End Class

End Namespace
