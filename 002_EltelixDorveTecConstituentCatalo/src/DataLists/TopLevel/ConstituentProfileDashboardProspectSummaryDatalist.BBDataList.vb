' Lets a workflow query the prospect summary data list in two steps. The filter-assign activity
' fills a prospect summary filter object from up to three bound workflow inputs. The load activity
' then takes such an object through its FilterData argument and passes it, with the web service
' provider, to the data list's GetRows. It returns the row array that GetRows produces. The two
' activities share no fields, and the filter object moves between them only through workflow
' arguments. A filter value therefore reaches the query only if the assign step ran on the same
' object before the load step reads it.
Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardProspectSummaryDatalist (Filter Assign Values)")> _
Public NotInheritable Class ConstituentProfileDashboardProspectSummaryDatalistFilterAssignValues
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardProspectSummaryDatalistFilterData)

	Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))

	Public Property ISVISIBLE As InArgument(Of System.Nullable(Of Boolean))

	Public Property SELECTEDCURRENCYID As InArgument(Of System.Nullable(Of System.Guid))

	''' <summary>
	''' An input with no bound expression is skipped, so fd keeps whatever it already held for that
	''' field. A bound expression that evaluates to Nothing does clear the field.
	''' </summary>
	Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardProspectSummaryDatalistFilterData)

		If (CONSTITUENTID.Expression IsNot Nothing) Then
			fd.CONSTITUENTID = CONSTITUENTID.Get(context)
		End If

		If (ISVISIBLE.Expression IsNot Nothing) Then
			fd.ISVISIBLE = ISVISIBLE.Get(context)
		End If

		If (SELECTEDCURRENCYID.Expression IsNot Nothing) Then
			fd.SELECTEDCURRENCYID = SELECTEDCURRENCYID.Get(context)
		End If
	End Sub
End Class

<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardProspectSummaryDatalist (Load)")> _
Public NotInheritable Class ConstituentProfileDashboardProspectSummaryDatalistLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardProspectSummaryDatalistRow)

	Public Property FilterData As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardProspectSummaryDatalistFilterData)

	Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardProspectSummaryDatalistRow()

		' The filter object is passed through as the workflow built it. A filter with only
		' CONSTITUENTID set reaches GetRows with the other two fields left as they were.
		Dim fd As ConstituentProfileDashboardProspectSummaryDatalistFilterData = FilterData.Get(activityContext)

		Dim rows As ConstituentProfileDashboardProspectSummaryDatalistRow()
		' The array from GetRows is returned unchanged, with no filtering, sorting or copying in
		' this method.
		rows = ConstituentProfileDashboardProspectSummaryDatalist.GetRows(provider, fd)

		Return rows
	End Function

	#Region "Generated code -- do not modify"
	''' <summary>
	''' These catalog properties return constant strings. Editing them changes only what the
	''' activity reports about itself, not which rows are fetched.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Constituent Profile Dashboard Prospect Summary Datalist"
		End Get
	End Property
	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "This datalist returns prospect summary information that is used by the constituent profile dashboard."
		End Get
	End Property
	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return ""
		End Get
	End Property
	#End Region
End Class
End Namespace
