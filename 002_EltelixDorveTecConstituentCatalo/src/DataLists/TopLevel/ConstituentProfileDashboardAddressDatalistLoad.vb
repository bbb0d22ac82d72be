' Wraps the dashboard address data list for the constituent profile as a pair of workflow
' activities. ConstituentProfileDashboardAddressDatalistFilterAssignValues sets constituent ID and
' dashboard visibility on a ConstituentProfileDashboardAddressDatalistFilterData, each only when
' its argument is bound. ConstituentProfileDashboardAddressDatalistLoad evaluates its FilterData
' argument and passes that object, with the provider, to
' ConstituentProfileDashboardAddressDatalist.GetRows. Unlike the giving and recognitions lists,
' this filter has no currency field.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

	''' <summary>
	''' This datalist returns address information that is used by the constituent profile dashboard.
	''' </summary>
	<Designer(GetType(DataListLoadDesigner))>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardAddressDatalist (Load)")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProfileDashboardAddressDatalistLoad
		Inherits DataListLoad(Of ConstituentProfileDashboardAddressDatalistRow)

		''' <summary>
		''' Filter Data (Type: ConstituentProfileDashboardAddressDatalist_FilterData)
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentProfileDashboardAddressDatalistFilterData)

		''' <summary>
		''' Overrides the base class hook for fetching rows. It is a straight pass-through: one
		''' argument read, one call to GetRows, and the result returned.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardAddressDatalistRow()
			' The filter is evaluated per execution through the activity context, not held in a
			' field, so nothing carries over between runs of this activity.
			Dim filterDataValue As ConstituentProfileDashboardAddressDatalistFilterData = Me.FilterData.Get(activityContext)

			Dim results As ConstituentProfileDashboardAddressDatalistRow() = ConstituentProfileDashboardAddressDatalist.GetRows(provider, filterDataValue)

			Return results

		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Profile Dashboard Address Datalist"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				' Same wording as the class summary, so keep the two in line when editing.
				Return "This datalist returns address information that is used by the constituent profile dashboard."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

	End Class

	''' <summary>
	''' Sets properties on a ConstituentProfileDashboardAddressDatalistFilterData object.
	''' </summary>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardAddressDatalist (Filter Assign Values)")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProfileDashboardAddressDatalistFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardAddressDatalistFilterData)

		''' <summary>
		''' The constituent BBID. (Type: System.Nullable(Of System.Guid))
		''' </summary>
		Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' Is the Constituent Dashboard Visible (Type: System.Nullable(Of System.Boolean))
		''' </summary>
		Public Property ISVISIBLE As InArgument(Of System.Nullable(Of System.Boolean))

		''' <summary>
		''' Sets the two address filter fields on fd. Only arguments with an expression bound to
		''' them are copied.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboardAddressDatalistFilterData)
			' With only CONSTITUENTID bound, fd.CONSTITUENTID takes the evaluated Guid or Nothing,
			' and fd.ISVISIBLE keeps its earlier value.
			If Me.CONSTITUENTID.Expression IsNot Nothing Then
				fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
			End If

			' ISVISIBLE is checked on its own, so it can be bound without CONSTITUENTID and the
			' other way round.
			If Me.ISVISIBLE.Expression IsNot Nothing Then
				fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
			End If

		End Sub

	End Class

End Namespace
