Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel
''' <summary>
''' Load activity for ConstituentProfileProspectTeamHistoryDataList
''' </summary>

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 System.ComponentModel.Designer(GetType(DataListLoadDesigner)),  _
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileProspectTeamHistoryDataList (Load)")>  _
Public NotInheritable Class ConstituentProfileProspectTeamHistoryDataListLoad
	Inherits DataListLoad(Of ConstituentProfileProspectTeamHistoryDataListRow)
	
	''' <summary>
	''' Input filter data
	''' </summary>

	Public Property FilterData As InArgument(Of ConstituentProfileProspectTeamHistoryDataListFilterData)

	
	''' <summary>
	''' Retrieve the rows from the datalist
	''' </summary>
	''' <param name="provider">The web service provider</param>
	''' <param name="activityContext">The current activity context</param>
	''' <returns>datalist rows</returns>
	
	Protected Overrides Function GetDataListRows(provider As  DorveTecWebServiceProvider , activityContext As  CodeActivityContext ) As ConstituentProfileProspectTeamHistoryDataListRow()
		' Argument values live in the activity context for each run, not on the activity instance,
		' so the filter must be fetched here every time.
		Dim fd As ConstituentProfileProspectTeamHistoryDataListFilterData = Me.FilterData.Get(activityContext)
		' This activity passes on exactly what GetRows returns and adds no filtering or sorting of
		' its own.
		Dim rows As ConstituentProfileProspectTeamHistoryDataListRow() = ConstituentProfileProspectTeamHistoryDataList.GetRows(provider, fd)
		Return rows
	
	End Function
	
	''' <summary>
	''' Gets the name that is defined on the datalist spec
	''' </summary>

	Public Overrides ReadOnly Property CatalogSpecName As  String 
		Get
			' Must match the spec's name exactly, including the space after "ConstituentProfile"
			' and the joined "ProspectTeamHistory".
			Return "ConstituentProfile ProspectTeamHistory Data List"
		End Get
	End Property
	
	''' <summary>
	''' Gets the description that is defined on the datalist spec
	''' </summary>

	Public Overrides ReadOnly Property CatalogSpecDescription As  String 
		Get
			' Mirrors the spec's description, so change both together.
			Return "Displays history of prospect manager and prospect team assignments for a prospect/constituent"
		End Get
	End Property
	
	''' <summary>
	''' Gets the context record type that is defined on the datalist spec
	''' </summary>

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As  String 
		Get
			Return ""
		End Get
	End Property
	
End Class

''' <summary>
''' Assign values activity for ConstituentProfileProspectTeamHistoryDataList filter
''' </summary>

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileProspectTeamHistoryDataList (Filter Assign Values)")>  _
Public NotInheritable Class ConstituentProfileProspectTeamHistoryDataListFilterAssignValues
	Inherits DataListFilterAssignValues(Of ConstituentProfileProspectTeamHistoryDataListFilterData)
	
	''' <summary>
	''' Gets or sets the input argument for the filter field: CONSTITUENTID
	''' </summary>

	Public Property CONSTITUENTID() As InArgument(Of Global.System.Nullable(Of  Guid ))
	
	''' <summary>
	''' Gets or sets the input argument for the filter field: ISVISIBLE
	''' </summary>

	Public Property ISVISIBLE() As InArgument(Of Global.System.Nullable(Of  Boolean ))
	
	''' <summary>
	''' Assign values activity for ConstituentProfileProspectTeamHistoryDataList filter
	''' </summary>
	
	Protected Overrides Sub AssignValuesToFilterData( context As  CodeActivityContext ,  fd As  ConstituentProfileProspectTeamHistoryDataListFilterData )
		' Copied only when an expression is bound. Leaving the argument unbound keeps the filter's
		' current CONSTITUENTID, unlike a bound expression that evaluates to Nothing.
		If Not Me.CONSTITUENTID.Expression Is Nothing Then
		    ' Because the field is Nullable(Of Guid), a bound expression with no value stores
		    ' Nothing.
		    fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
		    End If
		    ' Evaluated separately from CONSTITUENTID, so each field can be set on its own and in
		    ' either order.
		    If Not Me.ISVISIBLE.Expression Is Nothing Then
		    fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
		    End If
		
	End Sub
	
End Class

End Namespace
