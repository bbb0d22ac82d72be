' Copies the snapshot-name workflow input onto a ReportSnapshotsListFilterData record at run time,
' so a workflow can set that filter field before the list is read.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.Report
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Report
	<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ReportSnapshotsList (Filter Assign Values)")>
	Public NotInheritable Class ReportSnapshotsListFilterAssignValues
		Inherits DataListFilterAssignValues(Of ReportSnapshotsListFilterData)


		Public Property SNAPSHOTNAME As System.Activities.InArgument(Of String)


		Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As ReportSnapshotsListFilterData)
			Dim binding1 As System.Activities.Activity = Me.SNAPSHOTNAME.Expression
			' Only a bound argument is copied. An unbound one leaves fd.SNAPSHOTNAME as it was,
			' while a bound expression overwrites it even when it yields Nothing or an empty
			' string.
			If (Not (binding1) Is Nothing) Then
				fd.SNAPSHOTNAME = Me.SNAPSHOTNAME.Get(context)
			End If
		End Sub
	End Class
End Namespace
