' Defines a workflow activity that loads report IDs from a report search, filtered by an optional
' name and an optional only-loaded flag. At run time GetSearchListRows builds a new filter and
' copies in the arguments whose expressions are bound. It returns the IDs that ReportSearch.GetIDs
' yields for that filter through the supplied provider.
Option Explicit On
Option Strict On
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Report
Imports Eltelix.DorveTec.WebAPI
Namespace SearchLists.Report
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	<Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))>  _
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png","ReportSearch (Load)")>  _
	Public NotInheritable Class ReportSearchLoad
		 Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad 
		
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property NAME As Global.System.Activities.InArgument(Of String)
		''' <summary>
		''' Three-state: a bound expression may evaluate to True, False or Nothing, and whichever it
		''' gives is copied into the filter's ONLYLOADED field.
		''' </summary>
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property ONLYLOADED As Global.System.Activities.InArgument(Of Boolean?)
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Report Search"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Search screen for finding reports."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
		
		Protected Overrides Function GetSearchListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
			Dim filterData As ReportSearchFilterData = New ReportSearchFilterData()
			AssignValuesToFilterData(activityContext, filterData)
			Dim ids As String() = ReportSearch.GetIDs(provider, filterData)
			Return ids
		End Function
		
		Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As ReportSearchFilterData)
			Dim expression As Activity
			
			' Get evaluates the argument against this activity's execution context, so it works
			' only while the activity runs. The Expression check keeps unbound arguments from
			' overwriting the filter's starting values.
			expression = NAME.Expression
			If (expression IsNot Nothing) Then
				fd.NAME = NAME.Get(context)
			End If
			expression = ONLYLOADED.Expression
			If (expression IsNot Nothing) Then
				fd.ONLYLOADED = ONLYLOADED.Get(context)
			End If
		End Sub
	End Class
End Namespace
