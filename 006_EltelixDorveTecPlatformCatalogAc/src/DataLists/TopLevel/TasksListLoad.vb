' Compiled only when MONOREVERSEINTEROPHACK is undefined, this code makes the tasks list available
' as a workflow load activity. Unlike the other lists alongside it, it has no FilterData argument
' and no companion assign activity. GetDataListRows calls TasksList.GetRows with just the web
' service provider and returns that array.
#If Not MONOREVERSEINTEROPHACK Then

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient

Namespace DataLists.TopLevel

	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "TasksList (Load)")> _
	<Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class TasksListLoad
		Inherits DataListLoad(Of TasksListRow)

		''' <summary>
		''' No filter is passed, so every execution asks for the same unfiltered list. The result
		''' depends only on what the provider's call returns.
		''' </summary>
		Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As TasksListRow()
			Dim rows() As TasksListRow = TasksList.GetRows(provider)

			Return rows
		End Function
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Tasks List"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays the system Tasks"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class
End Namespace

#End If
