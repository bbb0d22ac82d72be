' Save step for PageAddFromFileAddFormData. Apart from the four CatalogSpec properties, all
' behaviour is inherited from AddFormSave. The values repeat those in PageAddFromFileAddFormLoad,
' so both steps present one catalog spec.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Namespace AddForms.Page
''' <summary>
''' Toolbox name "PageAddFromFileAddForm (Save)" with AddFormSaveDesigner, mirroring
''' PageAddFormSave.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageAddFromFileAddForm (Save)")>  _
<ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))>  _
Public NotInheritable Class PageAddFromFileAddFormSave
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFromFileAddFormData)
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            ' Differs from PageAddFormSave only in this name and the description below; the record
            ' type and context record type are the same.
            Return "Page Add from File Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Adds (or updates) a page definition from an xml file."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Page"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            ' Empty context record type, which matches the load step for this form.
            Return ""
        End Get
    End Property

End Class

End Namespace
