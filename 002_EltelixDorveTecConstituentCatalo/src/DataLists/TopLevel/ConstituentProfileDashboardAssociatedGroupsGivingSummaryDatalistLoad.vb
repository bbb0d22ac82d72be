' Wraps the associated-groups giving summary data list for the constituent profile as two workflow
' activities. The filter-assign activity writes up to three workflow arguments onto a
' ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistFilterData: constituent ID,
' dashboard visibility and a selected currency Guid. The load activity evaluates that object from
' FilterData and passes it, with the web service provider, to
' ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalist.GetRows. It returns the rows
' without change. The filter object is the only state the two share, so anything left unset on it
' reaches GetRows as it stood.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Collections.Generic
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

	''' <summary>
	''' List of constituent associated groups giving for use in the constituent profile report.
	''' </summary>
	<Designer(GetType(DataListLoadDesigner))>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalist (Load)")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistLoad
		Inherits DataListLoad(Of ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistRow)

		''' <summary>
		''' Filter Data (Type: ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalist_FilterData)
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistFilterData)

		''' <summary>
		''' Overrides the base class hook for fetching rows. Filtering is left entirely to GetRows,
		''' with the evaluated filter and the supplied provider as its only inputs.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistRow()
			' The value comes from the current activity context, so a workflow can bind FilterData
			' to a filter object built by an earlier filter-assign step.
			Dim filterDataValue As ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistFilterData = Me.FilterData.Get(activityContext)

			' The array is returned directly, with no count check or reordering. An empty result
			' from GetRows stays empty here.
			Dim results As ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistRow() = ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalist.GetRows(provider, filterDataValue)

			Return results

		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Profile Dashboard Associated Groups Giving Summary Datalist"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				' Matches the class summary text, so change both together.
				Return "List of constituent associated groups giving for use in the constituent profile report."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

	End Class

	''' <summary>
	''' Sets properties on a ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistFilterData object.
	''' </summary>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalist (Filter Assign Values)")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistFilterData)

		''' <summary>
		''' Constituent ID GUID (Type: System.Nullable(Of System.Guid))
		''' </summary>
		Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' Is the Constituent Dashboard Visible (Type: System.Nullable(Of System.Boolean))
		''' </summary>
		Public Property ISVISIBLE As InArgument(Of System.Nullable(Of System.Boolean))

		''' <summary>
		''' The ID of the currency (Type: System.Nullable(Of System.Guid))
		''' </summary>
		Public Property SELECTEDCURRENCYID As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' Copies each bound argument onto fd. An unbound argument leaves its field holding
		''' whatever value fd already had.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistFilterData)
			' Example: binding CONSTITUENTID and SELECTEDCURRENCYID but not ISVISIBLE updates two
			' fields, and fd.ISVISIBLE is left unchanged from its earlier value.
			If Me.CONSTITUENTID.Expression IsNot Nothing Then
				fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
			End If

			' A bound ISVISIBLE that evaluates to Nothing still overwrites the field, with a null
			' Boolean.
			If Me.ISVISIBLE.Expression IsNot Nothing Then
				fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
			End If

			' Currency is chosen here by a nullable Guid in SELECTEDCURRENCYID, not by the Byte
			' CURRENCYCODE that the five-year giving and recognitions filters use. The two are not
			' interchangeable when binding arguments.
			If Me.SELECTEDCURRENCYID.Expression IsNot Nothing Then
				fd.SELECTEDCURRENCYID = Me.SELECTEDCURRENCYID.Get(context)
			End If

		End Sub

	End Class

End Namespace
