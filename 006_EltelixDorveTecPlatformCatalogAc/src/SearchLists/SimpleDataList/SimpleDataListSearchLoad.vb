' Defines a workflow activity that returns simple data list IDs from a search filtered by an
' optional name. When it runs, GetSearchListRows creates a new filter and copies NAME in only if
' the argument has a bound expression. It returns the array from SimpleDataListSearch.GetIDs for
' the given provider unchanged.
Option Explicit On
Option Strict On
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.SimpleDataList
Imports Eltelix.DorveTec.WebAPI
Namespace SearchLists.SimpleDataList
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	<Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))>  _
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png","SimpleDataListSearch (Load)")>  _
	Public NotInheritable Class SimpleDataListSearchLoad
		 Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad 
		
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property NAME As Global.System.Activities.InArgument(Of String)
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Simple Data List Search"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Search for a simple data list."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
		
		''' <summary>
		''' Overrides the base class hook. No sorting, paging or removal of duplicate IDs happens
		''' here.
		''' </summary>
		Protected Overrides Function GetSearchListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
			Dim filterData As SimpleDataListSearchFilterData = New SimpleDataListSearchFilterData()
			AssignValuesToFilterData(activityContext, filterData)
			Dim ids As String() = SimpleDataListSearch.GetIDs(provider, filterData)
			Return ids
		End Function
		
		''' <summary>
		''' If NAME is unbound, the filter's NAME stays as the constructor left it. If it is bound,
		''' whatever the expression yields, including Nothing, is written through.
		''' </summary>
		Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As SimpleDataListSearchFilterData)
			Dim expression As Activity
			
			expression = NAME.Expression
			If (expression IsNot Nothing) Then
				fd.NAME = NAME.Get(context)
			End If
		End Sub
	End Class
End Namespace
