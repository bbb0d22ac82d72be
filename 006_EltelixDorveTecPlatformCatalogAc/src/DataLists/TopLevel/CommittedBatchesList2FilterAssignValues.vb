' Workflow activity that fills the second committed batches list filter from five optional
' arguments: batch design, category, day range, the include-deleted flag and site filter mode.
' Each argument is checked and copied on its own, in declaration order. The result merges the
' bound values over whatever the filter already held. It takes the same arguments as the first
' committed batches list filter, plus site filter mode.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CommittedBatchesList2 (Filter Assign Values)")> _
    Public NotInheritable Class CommittedBatchesList2FilterAssignValues
        Inherits DataListFilterAssignValues(Of CommittedBatchesList2FilterData)

        Public Property BATCHDESIGN As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property CATEGORY As System.Activities.InArgument(Of String)
        Public Property NUMDAYS As System.Activities.InArgument(Of CommittedBatchesList2FilterData.NUMDAYSVALUES)
        Public Property INCLUDEDELETED As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property SITEFILTERMODE As System.Activities.InArgument(Of CommittedBatchesList2FilterData.SITEFILTERMODEVALUES)


        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As CommittedBatchesList2FilterData)

            ' Because each check tests Expression rather than the value, a bound argument that
            ' evaluates to Nothing still overwrites the field. For example, a BATCHDESIGN
            ' expression yielding a Nullable(Of Guid) with no value writes Nothing to
            ' fd.BATCHDESIGN, which replaces any design already set.
            If (Me.BATCHDESIGN.Expression IsNot Nothing) Then
                fd.BATCHDESIGN = Me.BATCHDESIGN.Get(context)
            End If
            If (Me.CATEGORY.Expression IsNot Nothing) Then
                fd.CATEGORY = Me.CATEGORY.Get(context)
            End If
            If (Me.NUMDAYS.Expression IsNot Nothing) Then
                fd.NUMDAYS = Me.NUMDAYS.Get(context)
            End If
            If (Me.INCLUDEDELETED.Expression IsNot Nothing) Then
                fd.INCLUDEDELETED = Me.INCLUDEDELETED.Get(context)
            End If
            ' Site filter mode uses this filter data's own enumeration, which is a different type
            ' from the one in the process list filter.
            If (Me.SITEFILTERMODE.Expression IsNot Nothing) Then
                fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
            End If
        End Sub

    End Class

End Namespace
