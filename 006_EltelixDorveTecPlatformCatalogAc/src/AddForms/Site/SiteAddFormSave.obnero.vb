' Provides the save step for the site add form as a workflow activity over SiteAddFormData. It
' supplies only fixed catalog spec text for the form name, description, record type and context
' record type.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Site

Namespace AddForms.Site
    <Designer(GetType(AddFormSaveDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SiteAddForm (Save)")>
    Public NotInheritable Class SiteAddFormSave
        Inherits AddFormSave(Of SiteAddFormData)

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Adds a new site."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Site Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Site"
            End Get
        End Property

        ''' <summary>
        ''' An empty string, so this spec names no context record type, unlike the selection merge
        ''' add form's Record Type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class
End Namespace
