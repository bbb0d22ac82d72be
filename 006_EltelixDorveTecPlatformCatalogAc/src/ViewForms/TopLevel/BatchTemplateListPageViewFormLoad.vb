' Obtains BatchTemplateListPageViewFormData from BatchTemplateListPageViewForm.LoadData, passing
' only the web service provider, and otherwise returns constant catalog metadata. Its description
' uses the same wording as BatchPageViewFormLoad's, naming the Batch Template List page instead of
' the Batch page.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.TopLevel

Namespace ViewForms.TopLevel

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "BatchTemplateListPageViewForm (Load)")> _
Public NotInheritable Class BatchTemplateListPageViewFormLoad
    Inherits ViewFormLoad(Of BatchTemplateListPageViewFormData)  
    ''' <summary>
    ''' No record ID is forwarded, so each call reaches LoadData with only the provider. Its result,
    ''' Nothing included, is returned unchanged, and exceptions are not caught.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As BatchTemplateListPageViewFormData
        Dim formdata As BatchTemplateListPageViewFormData = Nothing
        formdata = BatchTemplateListPageViewForm.LoadData(provider)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Batch Template List Page View Form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used by the Batch Template List page for input into properties defined as expressions."
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' Empty, matching the other TopLevel loaders.
            Return ""
        End Get
	     
    End Property
End Class
End Namespace
