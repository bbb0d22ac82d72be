' Loads SmartQueryPageExpressionViewFormData for a single record inside a workflow activity. It
' does this by handing the web service provider and the record ID to
' SmartQueryPageExpressionViewForm.LoadData. The class is sealed and contains only overrides of
' ViewFormLoad members: the load plus three constant catalog strings, with the data type fixed by
' the generic argument.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.SmartQuery

Namespace ViewForms.SmartQuery

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SmartQueryPageExpressionViewForm (Load)")> _
Public NotInheritable Class SmartQueryPageExpressionViewFormLoad
    Inherits ViewFormLoad(Of SmartQueryPageExpressionViewFormData)  
    ''' <summary>
    ''' The record ID is passed through unchanged, and LoadData's result, Nothing included, is
    ''' returned as is. There is no Try block, so any exception from the call reaches the caller.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As SmartQueryPageExpressionViewFormData
        Dim formdata As SmartQueryPageExpressionViewFormData = Nothing
        formdata = SmartQueryPageExpressionViewForm.LoadData(provider, recordId)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Smart Query Page Expression View Form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Provides data for use by the Smart Query Definition page"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' SmartQueryViewFormLoad returns the same value, so both loaders report the same
            ' record type.
            Return "Smart Query"
        End Get
	     
    End Property
End Class
End Namespace
