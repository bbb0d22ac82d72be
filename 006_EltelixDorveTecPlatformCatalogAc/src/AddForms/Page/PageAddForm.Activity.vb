' Wraps the page add form in one workflow activity. ExecuteDataFormLoad gets PageAddFormData
' through the web service provider, AssignValuesToFormData copies the bound PAGESPECXML argument
' onto it, and the four CatalogSpec properties describe the form. PageAddFormLoad,
' PageAddFormAssignValues and PageAddFormSave split the same steps into separate activities.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Namespace AddForms.Page
''' <summary>
''' Toolbox entry "PageAddForm" with the save_and_new icon and AddFormDesigner, the same pairing as
''' KpiInstanceAddForm.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageAddForm")>  _
<ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))>  _
Public NotInheritable Class PageAddForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFormData)
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFormData)
        ' An argument left unbound in the designer has no expression. In that case the field keeps
        ' whatever value the loaded form data already holds, rather than being overwritten with
        ' Nothing.
        If PAGESPECXML.Expression IsNot Nothing Then
            fd.PAGESPECXML = Me.PAGESPECXML.Get(context)
        End If
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFormData
        ' Only the provider is passed on, so context and contextRecordId go unused. The KPI
        ' instance form, by contrast, hands its record id to LoadData.
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Page Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Adds a page to the system"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Page"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            ' Empty, which matches the load call above that takes no context record id.
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Gets or sets the pageSpec. 
    ''' </summary>
    Public Property PAGESPECXML() As System.Activities.InArgument(Of String)

End Class

End Namespace
