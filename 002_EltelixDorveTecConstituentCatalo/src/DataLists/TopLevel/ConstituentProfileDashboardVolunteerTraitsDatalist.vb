' Connects the volunteer-traits datalist to workflow through two activities over a shared
' filter-data type. The filter-assign activity sets CONSTITUENTID and ISVISIBLE on a filter-data
' object, but only for arguments that are bound. The load activity reads the object from
' FilterData and calls ConstituentProfileDashboardVolunteerTraitsDatalist.GetRows with it and the
' provider. It passes back the row array.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),Designer(GetType(DataListLoadDesigner)),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardVolunteerTraitsDatalist (Load)")>
	Public NotInheritable Class ConstituentProfileDashboardVolunteerTraitsDatalistLoad
		Inherits DataListLoad(Of ConstituentProfileDashboardVolunteerTraitsDatalistRow)

		''' <summary>
		''' Evaluated once per run; whatever it yields, including Nothing when unbound, goes to
		''' GetRows as is.
		''' </summary>
		Public Property FilterData() As InArgument(Of ConstituentProfileDashboardVolunteerTraitsDatalistFilterData)

		''' <summary>
		''' The rows come straight from GetRows, so their order and contents are exactly those that
		''' call returns.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardVolunteerTraitsDatalistRow()
			Dim filterData As ConstituentProfileDashboardVolunteerTraitsDatalistFilterData = Me.FilterData.Get(activityContext)

			Dim rows As ConstituentProfileDashboardVolunteerTraitsDatalistRow() = ConstituentProfileDashboardVolunteerTraitsDatalist.GetRows(provider, filterData)
			Return rows
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Profile Dashboard Volunteer Traits Datalist"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Returns volunteer traits for the constituent profile."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class


	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardVolunteerTraitsDatalist (Filter Assign Values)")>
	Public NotInheritable Class ConstituentProfileDashboardVolunteerTraitsDatalistFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardVolunteerTraitsDatalistFilterData)

		Public Property [CONSTITUENTID]() As InArgument(Of System.Guid?)

		''' <summary>
		''' Nullable Boolean gives three states; a bound expression yielding Nothing clears the
		''' field instead of leaving it unchanged.
		''' </summary>
		Public Property [ISVISIBLE]() As InArgument(Of Boolean?)

		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboardVolunteerTraitsDatalistFilterData)
			' Testing Expression rather than the value means an unbound argument never overwrites
			' fd, even with Nothing.
			If Not Me.CONSTITUENTID.Expression Is Nothing Then
				fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
			End If
			If Not Me.ISVISIBLE.Expression Is Nothing Then
				fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
			End If
		End Sub
	End Class

End Namespace
