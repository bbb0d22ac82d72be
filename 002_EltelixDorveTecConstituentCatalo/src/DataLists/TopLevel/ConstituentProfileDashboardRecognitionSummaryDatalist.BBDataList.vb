' Connects the recognition summary data list to workflows. A filter-assign activity copies bound
' inputs onto a recognition summary filter object. A load activity accepts that object and returns
' the rows the data list's GetRows yields for it through the given web service provider. Control
' passes from the assign step to the load step only through the workflow, which must route the
' same filter object into FilterData. Neither class keeps state across executions.
Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardRecognitionSummaryDatalist (Filter Assign Values)")> _
Public NotInheritable Class ConstituentProfileDashboardRecognitionSummaryDatalistFilterAssignValues
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecognitionSummaryDatalistFilterData)

	Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))

	Public Property ISVISIBLE As InArgument(Of System.Nullable(Of Boolean))

	Public Property SELECTEDCURRENCYID As InArgument(Of System.Nullable(Of System.Guid))

	''' <summary>
	''' The fields are assigned in the order constituent, visibility, currency, but the order does
	''' not matter because each check is independent. The rule for every input is the same: no bound
	''' expression means no write. Binding an expression that produces Nothing, for example for
	''' SELECTEDCURRENCYID, sets that field to Nothing rather than leaving it alone.
	''' </summary>
	Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecognitionSummaryDatalistFilterData)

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

<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardRecognitionSummaryDatalist (Load)")> _
Public NotInheritable Class ConstituentProfileDashboardRecognitionSummaryDatalistLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecognitionSummaryDatalistRow)

	Public Property FilterData As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecognitionSummaryDatalistFilterData)

	''' <summary>
	''' Works in two steps: take the filter from the FilterData argument, then delegate to the data
	''' list with the provider passed in by the caller.
	''' </summary>
	Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecognitionSummaryDatalistRow()

		' There is no guard here. Whatever FilterData yields is what the data list receives, so
		' preparing the filter is left entirely to the earlier assign step or to whoever binds
		' this argument.
		Dim fd As ConstituentProfileDashboardRecognitionSummaryDatalistFilterData = FilterData.Get(activityContext)

		Dim rows As ConstituentProfileDashboardRecognitionSummaryDatalistRow()
		' The returned array is handed back directly. A caller that changes its elements is
		' working on the same array GetRows produced.
		rows = ConstituentProfileDashboardRecognitionSummaryDatalist.GetRows(provider, fd)

		Return rows
	End Function

	#Region "Generated code -- do not modify"
	''' <summary>
	''' These overrides return literal text and never vary with the filter. Renaming or rewording
	''' them does not affect the query.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Constituent Profile Dashboard Recognition Summary Datalist"
		End Get
	End Property
	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "This datalist returns recognition summary information that is used by the constituent profile dashboard."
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
