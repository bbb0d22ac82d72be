' Defines a workflow activity that returns the IDs of search lists matching optional name, record
' type and only-loaded filters. GetSearchListRows creates a new filter for each execution and
' fills it through AssignValuesToFilterData. It then passes the filter with the provider to
' SearchListSearch.GetIDs and returns the resulting array without changes. No state is kept
' between runs apart from the argument bindings themselves.
Option Explicit On
Option Strict On
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.SearchList
Imports Eltelix.DorveTec.WebAPI
Namespace SearchLists.SearchList
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	<Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))>  _
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png","SearchListSearch (Load)")>  _
	Public NotInheritable Class SearchListSearchLoad
		 Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad 
		
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property NAME As Global.System.Activities.InArgument(Of String)
		''' <summary>
		''' Record type is given here as a nullable Guid, unlike the text-based record type taken by
		''' SelectionSearchByRecordTypeLoad.
		''' </summary>
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property RECORDTYPE As Global.System.Activities.InArgument(Of System.Guid?)
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property ONLYLOADED As Global.System.Activities.InArgument(Of Boolean?)
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Search List Search"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Search screen for finding search screens."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
		
		''' <summary>
		''' Overrides the base class hook. Each returned string is an ID from the search, passed
		''' back without filtering or sorting.
		''' </summary>
		Protected Overrides Function GetSearchListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
			Dim filterData As SearchListSearchFilterData = New SearchListSearchFilterData()
			AssignValuesToFilterData(activityContext, filterData)
			Dim ids As String() = SearchListSearch.GetIDs(provider, filterData)
			Return ids
		End Function
		
		''' <summary>
		''' The three copies run in argument order but do not depend on each other. For example,
		''' binding NAME and ONLYLOADED but not RECORDTYPE sends a filter with two fields set and
		''' RECORDTYPE left at its initial value.
		''' </summary>
		Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As SearchListSearchFilterData)
			Dim expression As Activity
			
			expression = NAME.Expression
			If (expression IsNot Nothing) Then
				fd.NAME = NAME.Get(context)
			End If
			expression = RECORDTYPE.Expression
			If (expression IsNot Nothing) Then
				fd.RECORDTYPE = RECORDTYPE.Get(context)
			End If
			expression = ONLYLOADED.Expression
			If (expression IsNot Nothing) Then
				fd.ONLYLOADED = ONLYLOADED.Get(context)
			End If
		End Sub
	End Class
End Namespace
