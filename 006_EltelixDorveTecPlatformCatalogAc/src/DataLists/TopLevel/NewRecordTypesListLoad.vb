' Loads the new record types data list in a workflow, and lets a workflow set its filter fields.
' The load activity reads its filter object from FilterData and forwards it, together with the web
' service provider, to the list's static GetRows. It returns the row array it gets back. The
' assign activity shares that filter type but exposes only three arguments: SHOWCODE and the two
' data window bounds.
Option Strict On
Option Explicit On

Imports System.Activities
Imports System.ComponentModel
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
	 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "NewRecordTypesList (Load)"),
	 DesignerAttribute(GetType(DataListLoadDesigner))>
	Public NotInheritable Class NewRecordTypesListLoad
		Inherits DataListLoad(Of WebApiClient.DataLists.TopLevel.NewRecordTypesListRow)

		Public Property FilterData As InArgument(Of WebApiClient.DataLists.TopLevel.NewRecordTypesListFilterData)

		''' <summary>
		''' Reads FilterData from the context each time it runs, then returns the GetRows array
		''' directly with no further filtering or sorting.
		''' </summary>
		Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As WebApiClient.DataLists.TopLevel.NewRecordTypesListRow()
			Dim fd As WebApiClient.DataLists.TopLevel.NewRecordTypesListFilterData = Me.FilterData.Get(activityContext)
			Dim toReturn As WebApiClient.DataLists.TopLevel.NewRecordTypesListRow() = WebApiClient.DataLists.TopLevel.NewRecordTypesList.GetRows(provider, fd)
			Return toReturn
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "New Record Types List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays newly added Record Types in the application catalog."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NewRecordTypesList (Filter Assign Values)")>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class NewRecordTypesListFilterAssignValues
		Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.TopLevel.NewRecordTypesListFilterData)

		Public Property SHOWCODE As InArgument(Of WebApiClient.DataLists.TopLevel.NewRecordTypesListFilterData.SHOWCODEVALUES)
		Public Property DATAWINDOWOPEN As InArgument(Of DateTime?)
		Public Property DATAWINDOWCLOSE As InArgument(Of DateTime?)

		''' <summary>
		''' Only arguments whose Expression is set write into fd. With three arguments, binding
		''' SHOWCODE alone changes one field and leaves DATAWINDOWOPEN and DATAWINDOWCLOSE at
		''' whatever fd already held. A bound expression yielding Nothing for either date still sets
		''' that field to Nothing.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As WebApiClient.DataLists.TopLevel.NewRecordTypesListFilterData)

			If Me.SHOWCODE.Expression IsNot Nothing Then
				fd.SHOWCODE = Me.SHOWCODE.Get(context)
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
