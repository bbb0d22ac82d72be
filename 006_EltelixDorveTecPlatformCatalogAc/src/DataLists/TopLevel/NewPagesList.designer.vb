Option Strict Off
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
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "NewPagesList (Load)")> _
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class NewPagesListLoad
		Inherits DataListLoad(Of NewPagesListRow)

		Public Property FilterData() As InArgument(Of NewPagesListFilterData)

		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As NewPagesListRow()
			Dim fd As NewPagesListFilterData = Me.FilterData.Get(activityContext)

			Return NewPagesList.GetRows(provider, fd)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "New Pages List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays newly added pages in the application catalog."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NewPagesList (Filter Assign Values)")> _
	Public NotInheritable Class NewPagesListFilterAssignValues
		Inherits DataListFilterAssignValues(Of NewPagesListFilterData)

		Public Property SHOWCODE As InArgument(Of NewPagesListFilterData.SHOWCODEVALUES)
		Public Property RECORDTYPEID As InArgument(Of Nullable(Of Guid))
		Public Property INCLUDEALLPRODUCTS As InArgument(Of Nullable(Of Boolean))
		Public Property DATAWINDOWOPEN As InArgument(Of Nullable(Of DateTime))
		Public Property DATAWINDOWCLOSE As InArgument(Of Nullable(Of DateTime))

		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As NewPagesListFilterData)
			If SHOWCODE.Expression IsNot Nothing Then fd.SHOWCODE = SHOWCODE.Get(context)
			If RECORDTYPEID.Expression IsNot Nothing Then fd.RECORDTYPEID = RECORDTYPEID.Get(context)
			If INCLUDEALLPRODUCTS.Expression IsNot Nothing Then fd.INCLUDEALLPRODUCTS = INCLUDEALLPRODUCTS.Get(context)
			If DATAWINDOWOPEN.Expression IsNot Nothing Then fd.DATAWINDOWOPEN = DATAWINDOWOPEN.Get(context)
			If DATAWINDOWCLOSE.Expression IsNot Nothing Then fd.DATAWINDOWCLOSE = DATAWINDOWCLOSE.Get(context)
		End Sub
	End Class
End Namespace
