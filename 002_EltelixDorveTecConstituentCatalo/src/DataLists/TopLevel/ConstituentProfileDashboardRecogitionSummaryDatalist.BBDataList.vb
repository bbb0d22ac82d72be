' Wraps the recogition summary data list as two workflow activities that are meant to be chained.
' The first writes up to three optional inputs (constituent, visibility flag and selected
' currency) into a filter data object. The second reads that object back from its FilterData
' argument and asks the data list's GetRows for matching rows through the supplied web service
' provider. Nothing is stored on either activity between runs, so each load uses only the filter
' object handed to it at that moment.
Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardRecogitionSummaryDatalist (Filter Assign Values)")> _
Public NotInheritable Class ConstituentProfileDashboardRecogitionSummaryDatalistFilterAssignValues
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecogitionSummaryDatalistFilterData)

	Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))

	Public Property ISVISIBLE As InArgument(Of System.Nullable(Of Boolean))

	Public Property SELECTEDCURRENCYID As InArgument(Of System.Nullable(Of System.Guid))

	''' <summary>
	''' Each of the three checks works the same way. When an argument was never bound in the
	''' workflow, the field on fd is not touched. When it was bound, the evaluated value is written
	''' even if it is Nothing. So binding CONSTITUENTID and SELECTEDCURRENCYID but not ISVISIBLE
	''' updates two fields and leaves the third as it was.
	''' </summary>
	Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecogitionSummaryDatalistFilterData)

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

<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardRecogitionSummaryDatalist (Load)")> _
Public NotInheritable Class ConstituentProfileDashboardRecogitionSummaryDatalistLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecogitionSummaryDatalistRow)

	Public Property FilterData As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecogitionSummaryDatalistFilterData)

	Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecogitionSummaryDatalistRow()

		' The filter is read from the workflow context at run time. A different filter object
		' bound on a later run therefore gives a different query, with no caching in between.
		Dim fd As ConstituentProfileDashboardRecogitionSummaryDatalistFilterData = FilterData.Get(activityContext)

		Dim rows As ConstituentProfileDashboardRecogitionSummaryDatalistRow()
		' Provider and filter go to the data list's GetRows in that order, and its result becomes
		' this activity's output as is.
		rows = ConstituentProfileDashboardRecogitionSummaryDatalist.GetRows(provider, fd)

		Return rows
	End Function

	#Region "Generated code -- do not modify"
	''' <summary>
	''' The catalog name, description and context record type are fixed strings returned on every
	''' read. They play no part in building the filter or fetching rows.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Constituent Profile Dashboard Recogition Summary Datalist"
		End Get
	End Property
	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "This datalist returns interaction information that is used by the constituent profile dashboard."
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
