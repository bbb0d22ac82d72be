' Sets the include-inactive flag on state list filter data from an activity argument, leaving the
' flag alone unless the argument has a bound expression.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Country
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "StateList (Filter Assign Values)")>
Public NotInheritable Class StateListFilterAssignValues
	Inherits DataListFilterAssignValues(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.Country.StateListFilterData)

	''' <summary>
	''' The argument is Nullable, so a bound True, False or Nothing is copied as is. For example,
	''' binding False writes False, while leaving it unbound keeps the prior value.
	''' </summary>
	Public Property INCLUDEINACTIVE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

	Protected Overrides Sub AssignValuesToFilterData(context As Global.System.Activities.CodeActivityContext, fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.Country.StateListFilterData)
		If INCLUDEINACTIVE.Expression IsNot Nothing Then
			fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
		End If
	End Sub

End Class

End Namespace
