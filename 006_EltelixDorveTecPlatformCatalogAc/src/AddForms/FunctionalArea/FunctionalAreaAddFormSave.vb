' Supplies the catalog spec text for the save step of the functional area add form. The class
' declares no arguments or methods, so all saving behaviour comes from AddFormSave, working on
' FunctionalAreaAddFormData.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.FunctionalArea
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace AddForms.FunctionalArea

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(AddFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FunctionalAreaAddForm (Save)")> _
    Public NotInheritable Class FunctionalAreaAddFormSave
        Inherits AddFormSave(Of FunctionalAreaAddFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Functional Area Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Adds a functional area to the system"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Functional Area"
            End Get
        End Property

        ''' <summary>
        ''' This is the same empty string as in the functional area AddForm and Load activities.
        ''' Update all three if the spec changes.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
    End Class

End Namespace
