' Fetches SmartQueryViewFormData for one record from within a workflow activity by delegating to
' SmartQueryViewForm.LoadData with the supplied provider and record ID. Besides that one load, the
' sealed class supplies three constant catalog strings, all overrides of ViewFormLoad(Of
' SmartQueryViewFormData).
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.SmartQuery

Namespace ViewForms.SmartQuery

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SmartQueryViewForm (Load)")> _
Public NotInheritable Class SmartQueryViewFormLoad
    Inherits ViewFormLoad(Of SmartQueryViewFormData)  
    ''' <summary>
    ''' Works like the other record loaders in this document and does not check recordId, so an
    ''' empty or Nothing ID goes straight to LoadData. Its result or exception passes back
    ''' unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As SmartQueryViewFormData
        Dim formdata As SmartQueryViewFormData = Nothing
        formdata = SmartQueryViewForm.LoadData(provider, recordId)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Smart Query View Form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Displays information about the given smart query."
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' Matches the record type of SmartQueryPageExpressionViewFormLoad.
            Return "Smart Query"
        End Get
	     
    End Property
End Class
End Namespace
