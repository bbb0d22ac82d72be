' Provides workflow activities for the constituent profile recognitions data list. The
' filter-assign activity turns three optional workflow inputs into values on a recognitions filter
' object. The load activity later takes that filter through FilterData and calls GetRows on the
' data list with the web service provider it is given, returning the rows. The filter object is
' the only thing linking the two steps, so it must be populated before the load activity runs if
' the query is to use those values.
Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardRecognitionsDataList (Filter Assign Values)")> _
Public NotInheritable Class ConstituentProfileDashboardRecognitionsDataListFilterAssignValues
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecognitionsDataListFilterData)

	Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))

	Public Property ISVISIBLE As InArgument(Of System.Nullable(Of Boolean))

	Public Property SELECTEDCURRENCYID As InArgument(Of System.Nullable(Of System.Guid))

	''' <summary>
	''' Writes are gated on whether an expression is bound, not on whether the value is set. An
	''' unused input therefore cannot erase a value already on fd, but an explicit Nothing can. For
	''' instance, with ISVISIBLE bound to an expression yielding False and the others unbound, only
	''' fd.ISVISIBLE becomes False.
	''' </summary>
	Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecognitionsDataListFilterData)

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

<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardRecognitionsDataList (Load)")> _
Public NotInheritable Class ConstituentProfileDashboardRecognitionsDataListLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecognitionsDataListRow)

	Public Property FilterData As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecognitionsDataListFilterData)

	''' <summary>
	''' Builds its result from just two inputs, the provider given by the caller and the filter from
	''' the workflow context, with no other lookups.
	''' </summary>
	Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardRecognitionsDataListRow()

		Dim fd As ConstituentProfileDashboardRecognitionsDataListFilterData = FilterData.Get(activityContext)

		Dim rows As ConstituentProfileDashboardRecognitionsDataListRow()
		' The filter object and provider are forwarded untouched, and the row array that comes
		' back is the activity's result with no further processing.
		rows = ConstituentProfileDashboardRecognitionsDataList.GetRows(provider, fd)

		Return rows
	End Function

	#Region "Generated code -- do not modify"
	''' <summary>
	''' Each catalog property below is a constant string. Changing one affects only how the activity
	''' describes itself, not the filter handling or the rows returned.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Constituent Profile Dashboard Recognitions DataList"
		End Get
	End Property
	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "This datalist returns recognition data for the constituent profile report."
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
