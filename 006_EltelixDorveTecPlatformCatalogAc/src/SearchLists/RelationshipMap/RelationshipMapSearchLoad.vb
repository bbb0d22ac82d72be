' Defines a workflow activity that returns the IDs from a relationship map search, optionally
' narrowed by name and record type ID. GetSearchListRows creates a fresh filter and lets
' AssignValuesToFilterData copy in each argument that has a bound expression. It then hands the
' filter and provider to RelationshipMapSearch.GetIDs and returns that string array as is.
Option Explicit On
Option Strict On
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.RelationshipMap
Imports Eltelix.DorveTec.WebAPI
Namespace SearchLists.RelationshipMap
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	<Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))>  _
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png","RelationshipMapSearch (Load)")>  _
	Public NotInheritable Class RelationshipMapSearchLoad
		 Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad 
		
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property NAME As Global.System.Activities.InArgument(Of String)
		''' <summary>
		''' Nullable, so a bound expression can yield Nothing. In that case Nothing is still written
		''' to the filter, while an unbound argument leaves the filter field untouched.
		''' </summary>
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property RECORDTYPEID As Global.System.Activities.InArgument(Of System.Guid?)
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Relationship Map Search"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Search for a relationship map."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
		
		Protected Overrides Function GetSearchListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
			Dim filterData As RelationshipMapSearchFilterData = New RelationshipMapSearchFilterData()
			AssignValuesToFilterData(activityContext, filterData)
			Dim ids As String() = RelationshipMapSearch.GetIDs(provider, filterData)
			Return ids
		End Function
		
		''' <summary>
		''' Each argument is checked separately, so any mix of bound and unbound filters works. For
		''' example, binding only RECORDTYPEID sets that one field and leaves NAME at the filter's
		''' initial value.
		''' </summary>
		Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As RelationshipMapSearchFilterData)
			Dim expression As Activity
			
			expression = NAME.Expression
			If (expression IsNot Nothing) Then
				fd.NAME = NAME.Get(context)
			End If
			expression = RECORDTYPEID.Expression
			If (expression IsNot Nothing) Then
				fd.RECORDTYPEID = RECORDTYPEID.Get(context)
			End If
		End Sub
	End Class
End Namespace
