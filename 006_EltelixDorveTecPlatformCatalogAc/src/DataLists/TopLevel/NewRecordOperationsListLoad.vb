' Loads the rows of the new record operations data list in a workflow, and lets a workflow set the
' filter fields used for that load. The load activity takes the filter object from FilterData and
' passes it, with the web service provider, to the list's static GetRows. It returns that array as
' its rows. The assign activity targets the same filter type, so a workflow can fill one filter
' object through it and pass that object to FilterData.
Option Strict On
Option Explicit On

Imports System.Activities
Imports System.ComponentModel
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
	 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "NewRecordOperationsList (Load)"),
	 DesignerAttribute(GetType(DataListLoadDesigner))>
	Public NotInheritable Class NewRecordOperationsListLoad
		Inherits DataListLoad(Of WebApiClient.DataLists.TopLevel.NewRecordOperationsListRow)

		''' <summary>
		''' Evaluated at run time through the activity context. Whatever object it yields, Nothing
		''' included, is passed straight to GetRows without further handling in this class.
		''' </summary>
		Public Property FilterData As InArgument(Of WebApiClient.DataLists.TopLevel.NewRecordOperationsListFilterData)

		Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As WebApiClient.DataLists.TopLevel.NewRecordOperationsListRow()
			Dim fd As WebApiClient.DataLists.TopLevel.NewRecordOperationsListFilterData = Me.FilterData.Get(activityContext)
			Dim toReturn As WebApiClient.DataLists.TopLevel.NewRecordOperationsListRow() = WebApiClient.DataLists.TopLevel.NewRecordOperationsList.GetRows(provider, fd)
			Return toReturn
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "New Record Operations List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays newly added record operations in the application catalog."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NewRecordOperationsList (Filter Assign Values)")>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class NewRecordOperationsListFilterAssignValues
		Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.TopLevel.NewRecordOperationsListFilterData)

		Public Property SHOWCODE As InArgument(Of WebApiClient.DataLists.TopLevel.NewRecordOperationsListFilterData.SHOWCODEVALUES)
		Public Property RECORDTYPEID As InArgument(Of Guid?)
		Public Property INCLUDEALLPRODUCTS As InArgument(Of Boolean?)
		Public Property DATAWINDOWOPEN As InArgument(Of DateTime?)
		Public Property DATAWINDOWCLOSE As InArgument(Of DateTime?)

		''' <summary>
		''' Five independent checks, one per argument. A field of fd is written only when its
		''' argument has an Expression, so unbound arguments keep the value fd already had. If
		''' RECORDTYPEID is bound to an expression that yields Nothing, fd.RECORDTYPEID becomes
		''' Nothing rather than being skipped.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As WebApiClient.DataLists.TopLevel.NewRecordOperationsListFilterData)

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
