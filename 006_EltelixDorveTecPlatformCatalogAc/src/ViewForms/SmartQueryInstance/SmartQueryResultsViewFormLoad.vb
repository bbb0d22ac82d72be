' Produces SmartQueryResultsViewFormData for one record by calling
' SmartQueryResultsViewForm.LoadData with the provider and record ID that the workflow activity
' receives. The rest of the sealed class is constant catalog metadata overriding ViewFormLoad(Of
' SmartQueryResultsViewFormData).
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.SmartQueryInstance

Namespace ViewForms.SmartQueryInstance

''' <summary>
''' The Designer attribute ties the class to ViewFormLoadDesigner at design time, and the toolbox
''' attribute pairs the shared .png resource name with the label "SmartQueryResultsViewForm (Load)".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SmartQueryResultsViewForm (Load)")> _
Public NotInheritable Class SmartQueryResultsViewFormLoad
    Inherits ViewFormLoad(Of SmartQueryResultsViewFormData)  
    ''' <summary>
    ''' Returns whatever LoadData yields, Nothing included; neither recordId nor the returned data
    ''' is checked here.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As SmartQueryResultsViewFormData
        Dim formdata As SmartQueryResultsViewFormData = Nothing
        formdata = SmartQueryResultsViewForm.LoadData(provider, recordId)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Smart Query Results View Form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Used to display the smart query results on a page."
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' All three loaders in the SmartQueryInstance folder share this value.
            Return "Smart Query Instance"
        End Get
	     
    End Property
End Class
End Namespace
