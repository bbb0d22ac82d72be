Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace DataLists.TopLevel

	''' <summary>
	''' Loads rows from the AddressAttributeList data list.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(
		GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
		"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png",
		"AddressAttributeList (Load)"
	),
	System.ComponentModel.Designer(GetType(DataListLoadDesigner))>
	Partial Public NotInheritable Class AddressAttributeListLoad
		Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.AddressAttributeListRow)
	
	End Class

End Namespace
