' Retrieves SmartQueryPageExpressionFormData for a given record as a workflow activity, forwarding
' the web service provider and record ID to SmartQueryPageExpressionForm.LoadData.
' SmartQueryPageExpressionViewFormLoad in the SmartQuery folder has a similar name but returns a
' different data type and reports the "Smart Query" record type, while this class belongs to the
' SmartQueryInstance group.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.SmartQueryInstance

Namespace ViewForms.SmartQueryInstance

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SmartQueryPageExpressionForm (Load)")> _
Public NotInheritable Class SmartQueryPageExpressionFormLoad
    Inherits ViewFormLoad(Of SmartQueryPageExpressionFormData)  
    ''' <summary>
    ''' The provider and recordId are the only inputs forwarded. LoadData's result is returned
    ''' without checks, and its exceptions are not caught.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As SmartQueryPageExpressionFormData
        Dim formdata As SmartQueryPageExpressionFormData = Nothing
        formdata = SmartQueryPageExpressionForm.LoadData(provider, recordId)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Smart query page expression form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Provides data about the query for the smart query results page"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' SmartQueryResultsViewFormLoad and SmartQuerySummaryViewLoad report the same value.
            Return "Smart Query Instance"
        End Get
	     
    End Property
End Class
End Namespace
