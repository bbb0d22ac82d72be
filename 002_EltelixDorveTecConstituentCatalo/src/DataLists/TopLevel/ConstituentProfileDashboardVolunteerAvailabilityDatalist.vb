' Wraps the volunteer-availability datalist as a pair of workflow activities built around one
' filter-data type. The assign activity fills a filter-data object from whichever of CONSTITUENTID
' and ISVISIBLE are bound. The load activity reads that object from its FilterData argument and
' hands it, with the provider, to
' ConstituentProfileDashboardVolunteerAvailabilityDatalist.GetRows. The catalog properties give
' the fixed name and description for the spec.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	<Designer(GetType(DataListLoadDesigner)),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardVolunteerAvailabilityDatalist (Load)"),GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProfileDashboardVolunteerAvailabilityDatalistLoad
		Inherits DataListLoad(Of ConstituentProfileDashboardVolunteerAvailabilityDatalistRow)

		''' <summary>
		''' The value is evaluated per execution and passed on without inspection, so an unbound
		''' argument reaches GetRows as the argument type's default.
		''' </summary>
		Public Property FilterData() As InArgument(Of ConstituentProfileDashboardVolunteerAvailabilityDatalistFilterData)

		''' <summary>
		''' Calls GetRows directly with the base-supplied provider, so row loading depends only on
		''' that provider and the filter read here.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardVolunteerAvailabilityDatalistRow()
			Dim filterData As ConstituentProfileDashboardVolunteerAvailabilityDatalistFilterData = Me.FilterData.Get(activityContext)

			Dim rows As ConstituentProfileDashboardVolunteerAvailabilityDatalistRow() = ConstituentProfileDashboardVolunteerAvailabilityDatalist.GetRows(provider, filterData)
			Return rows
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Profile Dashboard Volunteer Availability Datalist"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Returns volunteer availability for the constituent profile."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class


	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardVolunteerAvailabilityDatalist (Filter Assign Values)")>
	Public NotInheritable Class ConstituentProfileDashboardVolunteerAvailabilityDatalistFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardVolunteerAvailabilityDatalistFilterData)

		Public Property [CONSTITUENTID]() As InArgument(Of System.Guid?)

		Public Property [ISVISIBLE]() As InArgument(Of Boolean?)

		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboardVolunteerAvailabilityDatalistFilterData)
			' Checking Expression separates "not bound" from "bound but Nothing": with only
			' CONSTITUENTID bound, ISVISIBLE keeps whatever fd already held.
			If Not Me.CONSTITUENTID.Expression Is Nothing Then
				fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
			End If
			If Not Me.ISVISIBLE.Expression Is Nothing Then
				fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
			End If
		End Sub
	End Class

End Namespace
