' Gets TaskViewFormData for one record through TaskViewForm.LoadData, using the web service
' provider and record ID handed to the workflow activity. Apart from that, the sealed class
' returns three constant catalog strings as overrides of ViewFormLoad(Of TaskViewFormData).
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Task

Namespace ViewForms.Task

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "TaskViewForm (Load)")> _
Public NotInheritable Class TaskViewFormLoad
    Inherits ViewFormLoad(Of TaskViewFormData)  
    ''' <summary>
    ''' The load is a single pass-through. Nothing is caught here, so a failure inside LoadData
    ''' surfaces to whatever invoked this override.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As TaskViewFormData
        Dim formdata As TaskViewFormData = Nothing
        formdata = TaskViewForm.LoadData(provider, recordId)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Task View Form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Displays information about the given task."
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' Matches TaskPageExpressionViewFormLoad, so the two Task loaders report the same
            ' record type.
            Return "Task"
        End Get
	     
    End Property
End Class
End Namespace
