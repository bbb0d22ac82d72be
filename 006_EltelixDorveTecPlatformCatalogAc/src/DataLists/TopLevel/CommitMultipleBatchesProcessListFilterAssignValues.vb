' Workflow activity that writes an optional site filter mode into the filter data for the
' commit-multiple-batches process list. Its one override receives the filter object and the
' activity context, and changes the filter only when the argument is bound.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CommitMultipleBatchesProcessList (Filter Assign Values)")> _
    Public NotInheritable Class CommitMultipleBatchesProcessListFilterAssignValues
        Inherits DataListFilterAssignValues(Of CommitMultipleBatchesProcessListFilterData)


        Public Property SITEFILTERMODE As System.Activities.InArgument(Of CommitMultipleBatchesProcessListFilterData.SITEFILTERMODEVALUES)


        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As CommitMultipleBatchesProcessListFilterData)

            ' Only a bound argument is read. An unbound one leaves fd.SITEFILTERMODE at whatever
            ' value it already held, so a workflow can set just the filters it needs.
            If (Me.SITEFILTERMODE.Expression IsNot Nothing) Then
                fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
            End If

        End Sub

    End Class


End Namespace
