' Loads PageAddFromFileAddFormData through the web service provider as the first step of adding a
' page from a file. PageAddFromFileAddFormAssignValues then sets FILEXML on the result, and
' PageAddFromFileAddFormSave follows it. Its catalog spec differs from the plain page add form
' only in name and description.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Namespace AddForms.Page
''' <summary>
''' AddFormLoadDesigner and the adddataformtemplatespec icon, as in PageAddFormLoad.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "PageAddFromFileAddForm (Load)")>  _
<ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))>  _
Public NotInheritable Class PageAddFromFileAddFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFromFileAddFormData)
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFromFileAddFormData
        ' Calls PageAddFromFileAddForm.LoadData, not PageAddForm.LoadData, and passes the provider
        ' alone; context and contextRecordId are not used.
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFromFileAddForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Page Add from File Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Adds (or updates) a page definition from an xml file."
        End Get
    End Property

    ''' <summary>
    ''' Same record type as PageAddForm, so both forms are catalogued against Page records.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Page"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            ' Empty, like the plain page add form, since LoadData receives no record id.
            Return ""
        End Get
    End Property

End Class

End Namespace
