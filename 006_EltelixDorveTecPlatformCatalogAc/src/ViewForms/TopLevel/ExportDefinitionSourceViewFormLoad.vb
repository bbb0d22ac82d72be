' Loads ExportDefinitionSourceViewFormData through ExportDefinitionSourceViewForm.LoadData, which
' receives the web service provider only. The class has the same shape as
' AdHocQuerySourceViewFormLoad and even returns the same catalog description, so the two differ
' only in names, labels and data type.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.TopLevel

Namespace ViewForms.TopLevel

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ExportDefinitionSourceViewForm (Load)")> _
Public NotInheritable Class ExportDefinitionSourceViewFormLoad
    Inherits ViewFormLoad(Of ExportDefinitionSourceViewFormData)  
    ''' <summary>
    ''' recordId is not forwarded. The data comes from the provider call alone and is returned
    ''' exactly as LoadData gives it.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ExportDefinitionSourceViewFormData
        Dim formdata As ExportDefinitionSourceViewFormData = Nothing
        formdata = ExportDefinitionSourceViewForm.LoadData(provider)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Export Definition Source View Form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Displays the list of available query views."
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' Same empty value as every TopLevel loader here.
            Return ""
        End Get
	     
    End Property
End Class
End Namespace
