' Supplies SmartQuerySummaryViewData for a record by passing the provider and record ID to
' SmartQuerySummaryView.LoadData when the workflow activity's load override runs. Its name drops
' the "Form" that the other loaders carry. Its structure still matches theirs: one load override
' plus three constant catalog strings.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.SmartQueryInstance

Namespace ViewForms.SmartQueryInstance

''' <summary>
''' GeneratedCodeAttribute marks the class as produced by the named tool. The toolbox label here
''' reads "SmartQuerySummaryView (Load)", without the "Form" suffix.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SmartQuerySummaryView (Load)")> _
Public NotInheritable Class SmartQuerySummaryViewLoad
    Inherits ViewFormLoad(Of SmartQuerySummaryViewData)  
    ''' <summary>
    ''' Makes one call per load: recordId is forwarded untouched, and the data or exception from
    ''' LoadData comes back unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As SmartQuerySummaryViewData
        Dim formdata As SmartQuerySummaryViewData = Nothing
        formdata = SmartQuerySummaryView.LoadData(provider, recordId)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Smart query summary view"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Displays summary information for a smart query instance"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Smart Query Instance"
        End Get
	     
    End Property
End Class
End Namespace
