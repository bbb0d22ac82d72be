' Wraps the events datalist as two workflow activities that share one filter object. The
' filter-assign activity copies bound workflow arguments onto that object. The load activity reads
' the object back through its FilterData argument and hands it, with the provider it is given, to
' the web API client's GetRows. Assigned values reach the query only when the workflow passes the
' same filter object to both activities, with the assign step running first.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	
	''' <summary>
	''' Returns event registrations for the constituent profile.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardEventsDatalist (Load)")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class ConstituentProfileDashboardEventsDatalistLoad
		Inherits DataListLoad(Of ConstituentProfileDashboardEventsDatalistRow)
		
		''' <summary>
		''' Bound in the workflow designer; its value is read once per execution in GetDataListRows
		''' and sent on unchanged as the query filter.
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentProfileDashboardEventsDatalistFilterData)
		
		''' <summary>
		''' Resolves the filter from the activity context and passes it with the provider to the
		''' client's GetRows. The resulting array is returned as is, with no filtering, sorting or
		''' null check added here.
		''' </summary>
		Protected Overrides Function GetDataListRows( _
					ByVal provider As DorveTecWebServiceProvider, _
					ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardEventsDatalistRow()
			Dim fd As ConstituentProfileDashboardEventsDatalistFilterData = FilterData.Get(activityContext)
			Dim rows As ConstituentProfileDashboardEventsDatalistRow() = ConstituentProfileDashboardEventsDatalist.GetRows(provider, fd)
			Return rows
			
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Profile Dashboard Events Datalist"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns event registrations for the constituent profile."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' Unlike the name and description above, this property carries no text and returns
				' an empty string.
				Return ""
			End Get
		End Property
		
	End Class
	
	''' <summary>
	''' Assign values at run-time to datalist filter field values for the ConstituentProfileDashboardEventsDatalist datalist
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardEventsDatalist (Filter Assign Values)")> _
	Public NotInheritable Class ConstituentProfileDashboardEventsDatalistFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardEventsDatalistFilterData)
		
		''' <summary>
		''' Every filter input is a nullable type, so a bound expression can yield no value as well
		''' as a GUID or a flag.
		''' </summary>
		Public Property CONSTITUENTID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
		
		Public Property ISVISIBLE As InArgument(Of Global.System.Nullable(Of Boolean))
		
		Public Property SELECTEDCURRENCYID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
		
		''' <summary>
		''' Copies only the inputs that have an expression bound, so an unbound input leaves the
		''' matching field of fd as it was. For example, if only CONSTITUENTID is bound, ISVISIBLE
		''' and SELECTEDCURRENCYID keep whatever fd already held.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData( _
					ByVal context As CodeActivityContext, _
					ByVal fd As ConstituentProfileDashboardEventsDatalistFilterData)
			If CONSTITUENTID.Expression IsNot Nothing Then fd.CONSTITUENTID = CONSTITUENTID.Get(context)
			If ISVISIBLE.Expression IsNot Nothing Then fd.ISVISIBLE = ISVISIBLE.Get(context)
			If SELECTEDCURRENCYID.Expression IsNot Nothing Then fd.SELECTEDCURRENCYID = SELECTEDCURRENCYID.Get(context)
			
		End Sub
		
	End Class
	
End Namespace
