Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace DataLists.TopLevel

	''' <summary>
	''' Loads rows from the AcquisitionMemberNameList data list.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
	System.ComponentModel.Designer(GetType(DataListLoadDesigner)),
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(
		GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
		"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png",
		"AcquisitionMemberNameList (Load)"
	)>
	Partial Public NotInheritable Class AcquisitionMemberNameListLoad
		Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.AcquisitionMemberNameListRow)
	
		#Region "Properties"
	
		''' <summary>
		''' Gets or sets the value for the FilterData parameter.
		''' </summary>
		Public Property FilterData As InArgument(Of WebApiClient.DataLists.TopLevel.AcquisitionMemberNameListFilterData)
	
		#End Region
	
	End Class
	
	''' <summary>
	''' Assigns values to the parameters of the AcquisitionMemberNameList data list&#39;s filter data.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(
		GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
		"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png",
		"AcquisitionMemberNameList (Filter Assign Values)"
	)>
	Partial Public NotInheritable Class AcquisitionMemberNameListFilterAssignValues
		Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.TopLevel.AcquisitionMemberNameListFilterData)
	
		#Region "Properties"
	
		''' <summary>
		''' Gets or sets the value for the CONSTITUENTID parameter.
		''' </summary>
		Public Property CONSTITUENTID As InArgument(Of System.Guid?)
		''' <summary>
		''' Gets or sets the value for the REVENUEBATCH parameter.
		''' </summary>
		Public Property REVENUEBATCH As InArgument(Of System.Boolean?)
	
		#End Region
	
	End Class

End Namespace
