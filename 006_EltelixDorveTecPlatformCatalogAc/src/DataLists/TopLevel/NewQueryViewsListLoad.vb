' Loads the rows of the new query views data list inside a workflow, and lets a workflow set that
' list's filter fields. The load activity reads a filter object from its FilterData argument and
' hands it, with the web service provider, to the list's static GetRows call. It returns the
' resulting row array as the activity's rows. The assign activity works on the same filter type,
' so a workflow can fill one filter object through its five arguments and pass that object to
' FilterData.
Option Strict On
Option Explicit On

Imports System.Activities
Imports System.ComponentModel
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
	 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "NewQueryViewsList (Load)"),
	 DesignerAttribute(GetType(DataListLoadDesigner))>
	Public NotInheritable Class NewQueryViewsListLoad
		Inherits DataListLoad(Of WebApiClient.DataLists.TopLevel.NewQueryViewsListRow)

		Public Property FilterData As InArgument(Of WebApiClient.DataLists.TopLevel.NewQueryViewsListFilterData)

		''' <summary>
		''' Override of the DataListLoad hook. The filter is read from the activity context on each
		''' call, so each run uses the value bound to FilterData at that moment. The array from
		''' GetRows is returned as is, in the order GetRows produced it.
		''' </summary>
		Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As WebApiClient.DataLists.TopLevel.NewQueryViewsListRow()
			Dim fd As WebApiClient.DataLists.TopLevel.NewQueryViewsListFilterData = Me.FilterData.Get(activityContext)
			Dim toReturn As WebApiClient.DataLists.TopLevel.NewQueryViewsListRow() = WebApiClient.DataLists.TopLevel.NewQueryViewsList.GetRows(provider, fd)
			Return toReturn
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "New Query Views List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays newly added query views in the application catalog."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NewQueryViewsList (Filter Assign Values)")>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class NewQueryViewsListFilterAssignValues
		Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.TopLevel.NewQueryViewsListFilterData)

		Public Property SHOWCODE As InArgument(Of WebApiClient.DataLists.TopLevel.NewQueryViewsListFilterData.SHOWCODEVALUES)
		Public Property RECORDTYPEID As InArgument(Of Guid?)
		Public Property INCLUDEALLPRODUCTS As InArgument(Of Boolean?)
		Public Property DATAWINDOWOPEN As InArgument(Of DateTime?)
		Public Property DATAWINDOWCLOSE As InArgument(Of DateTime?)

		''' <summary>
		''' Each argument is copied only when its Expression is set, so an argument left unbound in
		''' the designer leaves the matching field of fd as it was. For example, binding just
		''' DATAWINDOWOPEN changes one field and keeps the other four. A bound expression that
		''' yields Nothing still overwrites its field with Nothing.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As WebApiClient.DataLists.TopLevel.NewQueryViewsListFilterData)

			If Me.SHOWCODE.Expression IsNot Nothing Then
				fd.SHOWCODE = Me.SHOWCODE.Get(context)
			End If

			If Me.RECORDTYPEID.Expression IsNot Nothing Then
				fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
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
