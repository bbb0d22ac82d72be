' Supplies the catalog spec text for the save step of the global change add form. The class
' declares no arguments or methods, so all saving behaviour comes from AddFormSave, working on
' GlobalChangeAddFormData.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.GlobalChangeInstance
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace AddForms.GlobalChangeInstance

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(AddFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "GlobalChangeAddForm (Save)")> _
    Public NotInheritable Class GlobalChangeAddFormSave
        Inherits AddFormSave(Of GlobalChangeAddFormData)

        ''' <summary>
        ''' These four strings match GlobalChangeAddFormLoad, so the load and save steps describe
        ''' the same spec. Edit both together.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Global Change Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Data form for adding a new global change instance."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Global Change Instance"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Global Change"
            End Get
        End Property
    End Class

End Namespace
