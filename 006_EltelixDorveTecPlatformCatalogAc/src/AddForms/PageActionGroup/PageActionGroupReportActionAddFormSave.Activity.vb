' Save step for PageActionGroupReportActionAddFormData. It overrides only the four CatalogSpec
' properties, and everything else comes from AddFormSave. Unlike the page forms, it names a
' context record type, so this spec is tied to a Report record.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Namespace AddForms.PageActionGroup
''' <summary>
''' Toolbox name "PageActionGroupReportActionAddForm (Save)" with the save_and_new icon and
''' AddFormSaveDesigner.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageActionGroupReportActionAddForm (Save)")>  _
<ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))>  _
Public NotInheritable Class PageActionGroupReportActionAddFormSave
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.PageActionGroup.PageActionGroupReportActionAddFormData)
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Page Action Group Report Action Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Adds a the specified report as an action to the specified page."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            ' The record being added is a Page Action Group, while the context record type below
            ' is Report.
            Return "Page Action Group"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            ' A non-empty context record type, unlike every page form in this document, so this
            ' spec is attached to a Report.
            Return "Report"
        End Get
    End Property

End Class

End Namespace
