' Copies the include-inactive option from a workflow argument into CodeTableEntryList filter data,
' but only when the argument is bound.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.CodeTable
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CodeTableEntryList (Filter Assign Values)")>
Public NotInheritable Class CodeTableEntryListFilterAssignValues
	Inherits DataListFilterAssignValues(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.CodeTable.CodeTableEntryListFilterData)

	Public Property INCLUDEINACTIVE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

	Protected Overrides Sub AssignValuesToFilterData(context As Global.System.Activities.CodeActivityContext, fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.CodeTable.CodeTableEntryListFilterData)
		' An unbound argument has no Expression, so fd keeps whatever INCLUDEINACTIVE it already
		' held. A bound expression that yields Nothing still overwrites the field with Nothing.
		If INCLUDEINACTIVE.Expression IsNot Nothing Then
			fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
		End If
	End Sub

End Class

End Namespace
