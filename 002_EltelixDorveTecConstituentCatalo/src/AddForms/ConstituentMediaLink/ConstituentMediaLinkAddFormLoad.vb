' Load-only activity for the media link add form. ExecuteDataFormLoad asks the client's LoadData
' for form data, using the provider and the context record id, and the spec properties describe
' the form. The activity takes no input arguments, so whatever LoadData returns is handed on
' unchanged.
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentMediaLink
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentMediaLinkAddForm (Load)")> _
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
Public NotInheritable Class ConstituentMediaLinkAddFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMediaLink.ConstituentMediaLinkAddFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMediaLink.ConstituentMediaLinkAddFormData
        ' This is the same call as in the combined ConstituentMediaLinkAddForm activity. The
        ' context argument is ignored, and contextRecordId goes through without validation.
        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMediaLink.ConstituentMediaLinkAddForm.LoadData(provider, contextRecordId)
    End Function
    
    ''' <summary>
    ''' These spec strings match the combined and Save media link activities word for word, so an
    ''' edit here needs the same edit there.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Media Link Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to add a constituent media link."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Media Link"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class
End Namespace
