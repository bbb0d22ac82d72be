' Turns the volunteer-timesheet datalist into workflow activities that share one filter-data type.
' The assign activity copies bound CONSTITUENTID and ISVISIBLE values onto a filter-data object.
' The load activity takes that object through FilterData and sends it, with the provider, to
' ConstituentProfileDashboardVolunteerTimesheetDatalist.GetRows. It returns the rows. Catalog
' properties return constant metadata strings describing the spec.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' <summary>
	''' Attributes register the designer and the toolbox icon and "(Load)" label; they affect
	''' design-time display, not row loading.
	''' </summary>
	<Designer(GetType(DataListLoadDesigner)),GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardVolunteerTimesheetDatalist (Load)")>
	Public NotInheritable Class ConstituentProfileDashboardVolunteerTimesheetDatalistLoad
		Inherits DataListLoad(Of ConstituentProfileDashboardVolunteerTimesheetDatalistRow)

		Public Property FilterData() As InArgument(Of ConstituentProfileDashboardVolunteerTimesheetDatalistFilterData)

		''' <summary>
		''' Invoked through the DataListLoad base, which supplies the provider; this override does
		''' nothing beyond reading FilterData and returning the GetRows array unchanged.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardVolunteerTimesheetDatalistRow()
			Dim filterData As ConstituentProfileDashboardVolunteerTimesheetDatalistFilterData = Me.FilterData.Get(activityContext)

			Dim rows As ConstituentProfileDashboardVolunteerTimesheetDatalistRow() = ConstituentProfileDashboardVolunteerTimesheetDatalist.GetRows(provider, filterData)
			Return rows
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Profile Dashboard Volunteer Timesheet Datalist"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Returns volunteer timesheet for the constituent profile."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class


	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardVolunteerTimesheetDatalist (Filter Assign Values)")>
	Public NotInheritable Class ConstituentProfileDashboardVolunteerTimesheetDatalistFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardVolunteerTimesheetDatalistFilterData)

		Public Property [CONSTITUENTID]() As InArgument(Of System.Guid?)

		Public Property [ISVISIBLE]() As InArgument(Of Boolean?)

		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboardVolunteerTimesheetDatalistFilterData)
			' An argument is copied only when it has an expression, so a partly bound activity
			' updates just those fields and keeps the rest of fd as it was.
			If Not Me.CONSTITUENTID.Expression Is Nothing Then
				fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
			End If
			If Not Me.ISVISIBLE.Expression Is Nothing Then
				fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
			End If
		End Sub
	End Class

End Namespace
