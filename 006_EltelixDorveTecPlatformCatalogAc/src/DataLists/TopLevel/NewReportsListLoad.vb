' Loads the new reports data list in a workflow, and lets a workflow set its filter fields. The
' load activity evaluates FilterData and hands the filter object and the web service provider to
' the list's static GetRows. It returns the row array as the activity's rows. The assign activity
' shares that filter type and offers four arguments: SHOWCODE, INCLUDEALLPRODUCTS and the two data
' window bounds. A workflow can apply these to one filter object before passing it to FilterData.
Option Strict On
Option Explicit On

Imports System.Activities
Imports System.ComponentModel
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
	 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "NewReportsList (Load)"),
	 DesignerAttribute(GetType(DataListLoadDesigner))>
	Public NotInheritable Class NewReportsListLoad
		Inherits DataListLoad(Of WebApiClient.DataLists.TopLevel.NewReportsListRow)

		Public Property FilterData As InArgument(Of WebApiClient.DataLists.TopLevel.NewReportsListFilterData)

		''' <summary>
		''' The filter value is taken from the activity context on every call. So the value bound at
		''' run time, Nothing included, goes straight to GetRows, and the array it returns is passed
		''' back directly.
		''' </summary>
		Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As WebApiClient.DataLists.TopLevel.NewReportsListRow()
			Dim fd As WebApiClient.DataLists.TopLevel.NewReportsListFilterData = Me.FilterData.Get(activityContext)
			Dim toReturn As WebApiClient.DataLists.TopLevel.NewReportsListRow() = WebApiClient.DataLists.TopLevel.NewReportsList.GetRows(provider, fd)
			Return toReturn
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "New Reports List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays newly added reports in the application catalog."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NewReportsList (Filter Assign Values)")>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class NewReportsListFilterAssignValues
		Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.TopLevel.NewReportsListFilterData)

		Public Property SHOWCODE As InArgument(Of WebApiClient.DataLists.TopLevel.NewReportsListFilterData.SHOWCODEVALUES)
		Public Property INCLUDEALLPRODUCTS As InArgument(Of Boolean?)
		Public Property DATAWINDOWOPEN As InArgument(Of DateTime?)
		Public Property DATAWINDOWCLOSE As InArgument(Of DateTime?)

		''' <summary>
		''' Writes into fd only for arguments with a bound Expression. For instance, binding
		''' INCLUDEALLPRODUCTS and DATAWINDOWCLOSE sets those two fields and leaves SHOWCODE and
		''' DATAWINDOWOPEN unchanged. A bound expression yielding Nothing overwrites its field.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As WebApiClient.DataLists.TopLevel.NewReportsListFilterData)

			If Me.SHOWCODE.Expression IsNot Nothing Then
				fd.SHOWCODE = Me.SHOWCODE.Get(context)
			End If

			If Me.INCLUDEALLPRODUCTS.Expression IsNot Nothing Then
				fd.INCLUDEALLPRODUCTS = Me.INCLUDEALLPRODUCTS.Get(context)
			End If

			If Me.DATAWINDOWOPEN.Expression IsNot Nothing Then
				fd.DATAWINDOWOPEN = Me.DATAWINDOWOPEN.Get(context)
			End If

			If Me.DATAWINDOWCLOSE.Expression IsNot Nothing Then
				fd.DATAWINDOWCLOSE = Me.DATAWINDOWCLOSE.Get(context)
			End If

		End Sub

	End Class

End Namespace
