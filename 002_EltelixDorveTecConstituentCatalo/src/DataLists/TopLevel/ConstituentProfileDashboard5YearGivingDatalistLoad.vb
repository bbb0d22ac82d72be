' Wraps the five-year giving summary data list for the constituent profile dashboard as a load
' activity and a filter-assign activity. The filter-assign activity fills a
' ConstituentProfileDashboard5YearGivingDatalistFilterData object, field by field, from three
' optional workflow arguments: constituent ID, dashboard visibility and currency code. The load
' activity reads that object from FilterData in the running context and hands it, with the
' provider, to ConstituentProfileDashboard5YearGivingDatalist.GetRows, returning the rows as they
' come back. Only the filter object links the two.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

	''' <summary>
	''' Returns a summary of the constituent's last 5 years of giving.
	''' </summary>
	<Designer(GetType(DataListLoadDesigner))>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboard5YearGivingDatalist (Load)")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProfileDashboard5YearGivingDatalistLoad
		Inherits DataListLoad(Of ConstituentProfileDashboard5YearGivingDatalistRow)

		''' <summary>
		''' Filter Data (Type: ConstituentProfileDashboard5YearGivingDatalist_FilterData)
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentProfileDashboard5YearGivingDatalistFilterData)

		''' <summary>
		''' Overrides the base class hook for fetching rows. It evaluates FilterData in the current
		''' context and forwards the provider and filter untouched, so any filtering happens inside
		''' GetRows and not here.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboard5YearGivingDatalistRow()
			Dim filterDataValue As ConstituentProfileDashboard5YearGivingDatalistFilterData = Me.FilterData.Get(activityContext)

			' The returned array is handed back without being checked or copied, so callers see
			' the same array instance the data list client produced.
			Dim results As ConstituentProfileDashboard5YearGivingDatalistRow() = ConstituentProfileDashboard5YearGivingDatalist.GetRows(provider, filterDataValue)

			Return results

		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Profile Dashboard 5 Year Giving Datalist"
			End Get
		End Property

		''' <summary>
		''' Matches the class summary word for word, so edit the two together.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns a summary of the constituent's last 5 years of giving."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

	End Class

	''' <summary>
	''' Sets properties on a ConstituentProfileDashboard5YearGivingDatalistFilterData object.
	''' </summary>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboard5YearGivingDatalist (Filter Assign Values)")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProfileDashboard5YearGivingDatalistFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileDashboard5YearGivingDatalistFilterData)

		''' <summary>
		''' The constituent BBID (Type: System.Nullable(Of System.Guid))
		''' </summary>
		Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' Is the Constituent Dashboard Visible (Type: System.Nullable(Of System.Boolean))
		''' </summary>
		Public Property ISVISIBLE As InArgument(Of System.Nullable(Of System.Boolean))

		''' <summary>
		''' The currency code being used. (Type: System.Nullable(Of System.Byte))
		''' </summary>
		Public Property CURRENCYCODE As InArgument(Of System.Nullable(Of System.Byte))

		''' <summary>
		''' Fills fd one argument at a time. Each field is written only when its own argument is
		''' bound, so the three arguments are independent of one another.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboard5YearGivingDatalistFilterData)
			' Example: with only CONSTITUENTID bound, just fd.CONSTITUENTID changes, and ISVISIBLE
			' and CURRENCYCODE keep whatever fd already held. Binding an argument to an expression
			' that yields Nothing does overwrite the field, with a null value.
			If Me.CONSTITUENTID.Expression IsNot Nothing Then
				fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
			End If

			If Me.ISVISIBLE.Expression IsNot Nothing Then
				fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
			End If

			' CURRENCYCODE is a nullable Byte here, while some sibling filters select a currency
			' by a Guid. Keep the types in step with the filter-data class when editing.
			If Me.CURRENCYCODE.Expression IsNot Nothing Then
				fd.CURRENCYCODE = Me.CURRENCYCODE.Get(context)
			End If

		End Sub

	End Class

End Namespace
