' Wraps the constituent profile currency data list as two workflow activities.
' ConstituentProfileCurrencyDataListFilterAssignValues fills a
' ConstituentProfileCurrencyDataListFilterData object from its one workflow argument.
' ConstituentProfileCurrencyDataListLoad takes such an object through its FilterData argument and
' passes it, with the web service provider, to ConstituentProfileCurrencyDataList.GetRows. The
' filter object is the only thing the two activities share, so it has to be filled before the load
' activity reads it.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Collections.Generic
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

	''' <summary>
	''' Retrieves currency information for the constituent profile using the given currency ID.
	''' </summary>
	<Designer(GetType(DataListLoadDesigner))>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileCurrencyDataList (Load)")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProfileCurrencyDataListLoad
		Inherits DataListLoad(Of ConstituentProfileCurrencyDataListRow)

		''' <summary>
		''' Filter Data (Type: ConstituentProfileCurrencyDataList_FilterData)
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentProfileCurrencyDataListFilterData)

		''' <summary>
		''' Overrides the base class hook for fetching rows. It does no filtering, sorting or
		''' copying of its own, so the array it returns is exactly what GetRows produced for this
		''' provider and filter.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentProfileCurrencyDataListRow()
			' An InArgument has no value outside a running activity, so FilterData is read through
			' the context this call was handed.
			Dim filterDataValue As ConstituentProfileCurrencyDataListFilterData = Me.FilterData.Get(activityContext)

			Dim results As ConstituentProfileCurrencyDataListRow() = ConstituentProfileCurrencyDataList.GetRows(provider, filterDataValue)

			Return results

		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Profile Currency Data List"
			End Get
		End Property

		''' <summary>
		''' Same text as the class summary above, so a change to one should be made to the other as
		''' well.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Retrieves currency information for the constituent profile using the given currency ID."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

	End Class

	''' <summary>
	''' Sets properties on a ConstituentProfileCurrencyDataListFilterData object.
	''' </summary>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileCurrencyDataList (Filter Assign Values)")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProfileCurrencyDataListFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileCurrencyDataListFilterData)

		''' <summary>
		''' The ID of the currency (Type: System.Nullable(Of System.Guid))
		''' </summary>
		Public Property SELECTEDCURRENCYID As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' Writes the workflow argument onto the filter object that the base class passes in as fd.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileCurrencyDataListFilterData)
			' The Expression check copies SELECTEDCURRENCYID only when the argument has an
			' expression bound to it. An unbound argument leaves fd.SELECTEDCURRENCYID as it was.
			' An argument whose expression yields Nothing writes Nothing and clears the field.
			If Me.SELECTEDCURRENCYID.Expression IsNot Nothing Then
				fd.SELECTEDCURRENCYID = Me.SELECTEDCURRENCYID.Get(context)
			End If

		End Sub

	End Class

End Namespace
