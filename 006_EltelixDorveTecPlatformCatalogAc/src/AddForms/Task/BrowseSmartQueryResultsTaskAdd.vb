' Workflow activity that prepares form data for a 'Browse Query Results' task tied to a smart
' query instance. ExecuteDataFormLoad gets a BrowseSmartQueryResultsTaskAddData from the web API
' client's LoadData, passing the provider and the context record ID. AssignValuesToFormData lets a
' bound TASKSPECXML argument replace the matching field. The read-only properties return fixed
' catalog spec text for AddForm(Of BrowseSmartQueryResultsTaskAddData).
#Region "Imports"

Imports Microsoft.VisualBasic
Imports System
Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task
Imports System.ComponentModel
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.Task

#Region "Browse Smart Query Results Task Add"

''' <summary>
''' Sealed, so the overrides below are the last word on how this AddForm loads and fills its data.
''' </summary>
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BrowseSmartQueryResultsTaskAdd")> _
<Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class BrowseSmartQueryResultsTaskAdd
	Inherits AddForm(Of BrowseSmartQueryResultsTaskAddData)

#Region "Arguments for FormData Properties"
	Public Property TASKSPECXML As InArgument(Of String)
#End Region

#Region "Assign values to BrowseSmartQueryResultsTaskAddData"
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BrowseSmartQueryResultsTaskAddData)
		' Assigns only when an expression is bound to the argument. With nothing bound,
		' fd.TASKSPECXML keeps its current value. A bound expression that evaluates to Nothing
		' still overwrites it with Nothing.
		If (Me.TASKSPECXML.Expression IsNot Nothing) Then fd.TASKSPECXML = Me.TASKSPECXML.Get(context)
	End Sub
#End Region

#Region "Execute DataFormLoad Method to load BrowseSmartQueryResultsTaskAddData"
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BrowseSmartQueryResultsTaskAddData
		' The Global-qualified path is needed because this activity class has the same name as the
		' web API client class. Inside this class, an unqualified
		' BrowseSmartQueryResultsTaskAdd.LoadData would resolve to the activity itself.
		Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task.BrowseSmartQueryResultsTaskAdd.LoadData(provider, contextRecordId)
	End Function
#End Region

#Region "AddFormSpec Properties"
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Browse Smart Query Results Task Add"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Creates a 'Browse Query Results' task for the given smart query instance and assigns it to the selected system roles"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Task"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Smart Query Instance"
		End Get
	End Property
#End Region

End Class

#End Region

End Namespace
