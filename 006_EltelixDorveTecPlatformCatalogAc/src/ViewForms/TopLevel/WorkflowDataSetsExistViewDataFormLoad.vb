' Exposes the WorkflowDataSetsExistViewDataForm load as a workflow code activity.
' ExecuteDataFormLoad receives a context, web service provider and record ID, fetches the form
' data through the provider and returns it typed as WorkflowDataSetsExistViewDataFormData. The
' read-only catalog properties supply the activity's fixed name and description.
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.TopLevel

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "WorkflowDataSetsExistViewDataForm (Load)")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class WorkflowDataSetsExistViewDataFormLoad
	Inherits ViewFormLoad(Of WebApiClient.ViewForms.TopLevel.WorkflowDataSetsExistViewDataFormData)

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
	End Sub

	Protected Overrides Function ExecuteDataFormLoad( _
			ByVal context As System.Activities.CodeActivityContext, _
			ByVal provider As DorveTecWebServiceProvider, _
			ByVal recordId As String) _
			As WebApiClient.ViewForms.TopLevel.WorkflowDataSetsExistViewDataFormData
		' Neither context nor recordId is used, so the result depends only on the provider passed
		' in.
		Return WebApiClient.ViewForms.TopLevel.WorkflowDataSetsExistViewDataForm.LoadData(provider)
	End Function

	''' <summary>
	''' Constant text, so every instance reports the same name and description.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Workflow DataSets Exist View Data Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Returns flags indicating whether the WorkflowActivitiesDataSet.xml and WebApiClientsDataSet.xml files exist."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return ""
		End Get
	End Property

End Class

End Namespace
