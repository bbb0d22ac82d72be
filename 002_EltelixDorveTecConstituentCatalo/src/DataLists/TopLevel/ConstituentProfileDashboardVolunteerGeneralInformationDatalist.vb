' Provides workflow activities for the volunteer general-information datalist that share a
' filter-data type. The filter-assign activity writes bound CONSTITUENTID and ISVISIBLE values
' into a filter-data object. The load activity accepts such an object as FilterData, calls
' ConstituentProfileDashboardVolunteerGeneralInformationDatalist.GetRows with it and the web
' service provider, and returns the row array. An assign step can therefore populate the object
' that a later load consumes.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),Designer(GetType(DataListLoadDesigner)),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardVolunteerGeneralInformationDatalist (Load)")>
	Public NotInheritable Class ConstituentProfileDashboardVolunteerGeneralInformationDatalistLoad
		Inherits DataListLoad(Of ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow)

		''' <summary>
		''' Read exactly once inside GetDataListRows; the object is forwarded as is, including
		''' Nothing when the argument is unbound.
		''' </summary>
		Public Property FilterData() As InArgument(Of ConstituentProfileDashboardVolunteerGeneralInformationDatalistFilterData)

		''' <summary>
		''' Holds no state between runs: each execution reads the filter and makes a fresh GetRows
		''' call.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow()
			Dim filterData As ConstituentProfileDashboardVolunteerGeneralInformationDatalistFilterData = Me.FilterData.Get(activityContext)

			Dim rows As ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow() = ConstituentProfileDashboardVolunteerGeneralInformationDatalist.GetRows(provider, filterData)
			Return rows
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Profile Dashboard Volunteer General Information Datalist"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Returns general volunteer information for the constituent profile."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class


	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardVolunteerGeneralInformationDatalist (Filter Assign Values)")>
	Public NotInheritable Class ConstituentProfileDashboardVolunteerGeneralInformationDatalistFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardVolunteerGeneralInformationDatalistFilterData)

		''' <summary>
		''' Nullable Guid, so a bound expression may yield no identifier, and that empty value is
		''' then written to the filter.
		''' </summary>
		Public Property [CONSTITUENTID]() As InArgument(Of System.Guid?)

		Public Property [ISVISIBLE]() As InArgument(Of Boolean?)

		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboardVolunteerGeneralInformationDatalistFilterData)
			' Each field is assigned independently; leaving both arguments unbound makes this a
			' no-op on fd.
			If Not Me.CONSTITUENTID.Expression Is Nothing Then
				fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
			End If
			If Not Me.ISVISIBLE.Expression Is Nothing Then
				fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
			End If
		End Sub
	End Class

End Namespace
