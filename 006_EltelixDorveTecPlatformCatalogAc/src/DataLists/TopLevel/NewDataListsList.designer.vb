Option Strict On
Imports System
Imports System.Linq.Expressions
Imports System.Activities
Imports System.Collections.Generic
Imports Eltelix.DorveTec.WebAPI.Models
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "NewDataListsList (Load)")> _
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class NewDataListsListLoad
		Inherits DataListLoad(Of NewDataListsListRow)

		Public Property FilterData() As InArgument(Of NewDataListsListFilterData)

		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As NewDataListsListRow()
			Dim fd As NewDataListsListFilterData = Me.FilterData.Get(activityContext)

			Return NewDataListsList.GetRows(provider, fd)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "New Data Lists List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays newly added data lists in the application catalog."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NewDataListsList (Filter Assign Values)")> _
	Public NotInheritable Class NewDataListsListFilterAssignValues
		Inherits DataListFilterAssignValues(Of NewDataListsListFilterData)

		Public Property SHOWCODE As InArgument(Of NewDataListsListFilterData.SHOWCODEVALUES)
		Public Property RECORDTYPEID As InArgument(Of Nullable(Of Guid))
		Public Property INCLUDEALLPRODUCTS As InArgument(Of Nullable(Of Boolean))
		Public Property DATAWINDOWOPEN As InArgument(Of Nullable(Of DateTime))
		Public Property DATAWINDOWCLOSE As InArgument(Of Nullable(Of DateTime))

		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As NewDataListsListFilterData)
			If SHOWCODE.Expression IsNot Nothing Then fd.SHOWCODE = SHOWCODE.Get(context)
			If RECORDTYPEID.Expression IsNot Nothing Then fd.RECORDTYPEID = RECORDTYPEID.Get(context)
			If INCLUDEALLPRODUCTS.Expression IsNot Nothing Then fd.INCLUDEALLPRODUCTS = INCLUDEALLPRODUCTS.Get(context)
			If DATAWINDOWOPEN.Expression IsNot Nothing Then fd.DATAWINDOWOPEN = DATAWINDOWOPEN.Get(context)
			If DATAWINDOWCLOSE.Expression IsNot Nothing Then fd.DATAWINDOWCLOSE = DATAWINDOWCLOSE.Get(context)
		End Sub
	End Class
End Namespace
