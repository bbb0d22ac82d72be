' Workflow activity that fills the committed batches list filter from four optional arguments:
' batch design, category, a day-range choice and the include-deleted flag. The filled object has
' the type that CommittedBatchesListLoad reads through its FilterData argument, so this activity
' can prepare the filter that the load activity then passes to the row query.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CommittedBatchesList (Filter Assign Values)")> _
    Public NotInheritable Class CommittedBatchesListFilterAssignValues
        Inherits DataListFilterAssignValues(Of CommittedBatchesListFilterData)

        Public Property BATCHDESIGN As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property CATEGORY As System.Activities.InArgument(Of String)
        Public Property NUMDAYS As System.Activities.InArgument(Of CommittedBatchesListFilterData.NUMDAYSVALUES)
        Public Property INCLUDEDELETED As System.Activities.InArgument(Of System.Nullable(Of Boolean))

        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As CommittedBatchesListFilterData)

            ' Unbound arguments are skipped, so the filter keeps its earlier values for them
            ' instead of being reset.
            If (Me.BATCHDESIGN.Expression IsNot Nothing) Then
                fd.BATCHDESIGN = Me.BATCHDESIGN.Get(context)
            End If
            If (Me.CATEGORY.Expression IsNot Nothing) Then
                fd.CATEGORY = Me.CATEGORY.Get(context)
            End If
            If (Me.NUMDAYS.Expression IsNot Nothing) Then
                fd.NUMDAYS = Me.NUMDAYS.Get(context)
            End If
            ' If a bound INCLUDEDELETED yields Nothing, Nothing is written, because only the
            ' expression's presence is tested.
            If (Me.INCLUDEDELETED.Expression IsNot Nothing) Then
                fd.INCLUDEDELETED = Me.INCLUDEDELETED.Get(context)
            End If

        End Sub

    End Class

End Namespace
