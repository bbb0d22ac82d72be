' Loads PageAddFormData through the web service provider as the first of the three split page add
' steps. PageAddFormAssignValues then sets its field, and PageAddFormSave takes it from there. The
' CatalogSpec properties repeat those of PageAddForm and PageAddFormSave.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Namespace AddForms.Page
''' <summary>
''' Uses AddFormLoadDesigner and the adddataformtemplatespec icon, unlike the save activity and the
''' combined activity.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
<ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))>  _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "PageAddForm (Load)")>  _
Public NotInheritable Class PageAddFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFormData)
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFormData
        ' Same call as PageAddForm.ExecuteDataFormLoad. Only the provider reaches LoadData, so
        ' contextRecordId has no effect on the result.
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
            ' No context record type, which is consistent with the record id being ignored above.
            Return ""
        End Get
    End Property

End Class

End Namespace
