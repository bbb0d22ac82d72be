' Loads TaskPageExpressionViewFormData for a single record as a workflow activity, passing the
' provider and record ID to TaskPageExpressionViewForm.LoadData. It mirrors
' SmartQueryPageExpressionViewFormLoad for the Task record type, down to the parallel wording of
' its catalog description.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Task

Namespace ViewForms.Task

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "TaskPageExpressionViewForm (Load)")> _
Public NotInheritable Class TaskPageExpressionViewFormLoad
    Inherits ViewFormLoad(Of TaskPageExpressionViewFormData)  
    ''' <summary>
    ''' No checks run before or after the call. An empty or Nothing recordId is forwarded as given,
    ''' and the returned data, possibly Nothing, goes straight back.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As TaskPageExpressionViewFormData
        Dim formdata As TaskPageExpressionViewFormData = Nothing
        formdata = TaskPageExpressionViewForm.LoadData(provider, recordId)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Task Page Expression View Form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Provides data for use by the Task Definition page"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' TaskViewFormLoad returns the same value.
            Return "Task"
        End Get
	     
    End Property
End Class
End Namespace
