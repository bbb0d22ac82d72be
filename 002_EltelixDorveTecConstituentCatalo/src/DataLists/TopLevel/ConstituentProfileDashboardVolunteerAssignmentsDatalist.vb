' Exposes the volunteer-assignments datalist to Windows Workflow as two activities that share one
' filter-data type. The assign activity copies its bound CONSTITUENTID and ISVISIBLE arguments
' onto a filter-data object. The load activity takes such an object through FilterData and passes
' it, with the web service provider, to
' ConstituentProfileDashboardVolunteerAssignmentsDatalist.GetRows. It returns the resulting rows.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' <summary>
	''' The toolbox attribute supplies the icon resource and the "(Load)" label, and the designer
	''' attribute attaches DataListLoadDesigner for editing on a workflow canvas.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardVolunteerAssignmentsDatalist (Load)"), Designer(GetType(DataListLoadDesigner)),GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProfileDashboardVolunteerAssignmentsDatalistLoad
		Inherits DataListLoad(Of ConstituentProfileDashboardVolunteerAssignmentsDatalistRow)

		Public Property FilterData() As InArgument(Of ConstituentProfileDashboardVolunteerAssignmentsDatalistFilterData)

		''' <summary>
		''' The DataListLoad base calls this with a ready provider and the current context; the
		''' filter is read once and the array from GetRows is returned unchanged.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardVolunteerAssignmentsDatalistRow()
			Dim filterData As ConstituentProfileDashboardVolunteerAssignmentsDatalistFilterData = Me.FilterData.Get(activityContext)

			Dim rows As ConstituentProfileDashboardVolunteerAssignmentsDatalistRow() = ConstituentProfileDashboardVolunteerAssignmentsDatalist.GetRows(provider, filterData)
			Return rows
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Profile Dashboard Volunteer Assignments Datalist"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Returns volunteer assignments for the constituent profile."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class


	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardVolunteerAssignmentsDatalist (Filter Assign Values)"),GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProfileDashboardVolunteerAssignmentsDatalistFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardVolunteerAssignmentsDatalistFilterData)

		Public Property [CONSTITUENTID]() As InArgument(Of System.Guid?)

		Public Property [ISVISIBLE]() As InArgument(Of Boolean?)

		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboardVolunteerAssignmentsDatalistFilterData)
			' Only arguments with an expression are copied, so an unbound one leaves fd's earlier
			' value in place; a bound one yielding Nothing still overwrites the field.
			If Not Me.CONSTITUENTID.Expression Is Nothing Then
				fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
			End If
			If Not Me.ISVISIBLE.Expression Is Nothing Then
				fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
			End If
		End Sub
	End Class

End Namespace
