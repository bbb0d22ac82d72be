' Defines a workflow activity that loads IDs from a search list filtered by one optional name
' value. At run time GetSearchListRows creates an empty filter object. It copies the NAME argument
' into the filter only if the workflow bound an expression to that argument. It then passes the
' filter and the given web service provider to the search's static GetIDs call and returns the IDs
' unchanged.
Option Explicit On
Option Strict On
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.RecordType
Imports Eltelix.DorveTec.WebAPI
Namespace SearchLists.RecordType
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	<Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))>  _
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png","SelectionRecordTypeSearch (Load)")>  _
	Public NotInheritable Class SelectionRecordTypeSearchLoad
		 Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad 
		
		''' <summary>
		''' Optional name filter, hidden from debugger variable windows. The property must hold an
		''' InArgument object, even an unbound one, because its Expression is read without a null
		''' check.
		''' </summary>
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property NAME As Global.System.Activities.InArgument(Of String)
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Selection Record Type Search"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Searches for a record type that has a selection associated with it."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
		
		''' <summary>
		''' Builds the filter from the current context before querying, so the argument values come
		''' from this execution and not from an earlier run.
		''' </summary>
		Protected Overrides Function GetSearchListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
			Dim filterData As SelectionRecordTypeSearchFilterData = New SelectionRecordTypeSearchFilterData()
			AssignValuesToFilterData(activityContext, filterData)
			Dim ids As String() = SelectionRecordTypeSearch.GetIDs(provider, filterData)
			Return ids
		End Function
		
		Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As SelectionRecordTypeSearchFilterData)
			Dim expression As Activity
			
			expression = NAME.Expression
			If (expression IsNot Nothing) Then
				fd.NAME = NAME.Get(context)
			End If
		End Sub
	End Class
End Namespace
