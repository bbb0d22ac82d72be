Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Student

	''' <summary>
	''' Loads rows from the StudentScholarshipsList data list.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
	System.ComponentModel.Designer(GetType(DataListLoadDesigner)),
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(
		GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
		"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png",
		"StudentScholarshipsList (Load)"
	)>
	Partial Public NotInheritable Class StudentScholarshipsListLoad
		Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Student.StudentScholarshipsListRow)
	
		#Region "Properties"
	
		''' <summary>
		''' Gets or sets the value for the ContextRecordId parameter.
		''' </summary>
		Public Property ContextRecordId As InArgument(Of System.String)
		''' <summary>
		''' Gets or sets the value for the FilterData parameter.
		''' </summary>
		Public Property FilterData As InArgument(Of WebApiClient.DataLists.Student.StudentScholarshipsListFilterData)
	
		#End Region
	
	End Class
	
	''' <summary>
	''' Assigns values to the parameters of the StudentScholarshipsList data list&#39;s filter data.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(
		GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
		"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png",
		"StudentScholarshipsList (Filter Assign Values)"
	)>
	Partial Public NotInheritable Class StudentScholarshipsListFilterAssignValues
		Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.Student.StudentScholarshipsListFilterData)
	
		#Region "Properties"
	
		''' <summary>
		''' Gets or sets the value for the CURRENCYCODE parameter.
		''' </summary>
		Public Property CURRENCYCODE As InArgument(Of WebApiClient.DataLists.Student.StudentScholarshipsListFilterData.CURRENCYCODEVALUES)
	
		#End Region
	
	End Class

End Namespace
