' Workflow activity that narrows the commit-multiple-batches process status list filter by status
' code. The override copies the StatusCode argument into the filter object passed in, using the
' enumeration type that the filter data defines.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CommitMultipleBatchesProcessStatusList (Filter Assign Values)")> _
    Public NotInheritable Class CommitMultipleBatchesProcessStatusListFilterAssignValues
        Inherits DataListFilterAssignValues(Of CommitMultipleBatchesProcessStatusListFilterData)

        Public Property StatusCode As System.Activities.InArgument(Of CommitMultipleBatchesProcessStatusListFilterData.StatusCodeVALUES)

        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As CommitMultipleBatchesProcessStatusListFilterData)
            ' The test is on Expression, not on the evaluated value. Leaving the argument unbound
            ' keeps the filter's existing status code, while binding it always overwrites that
            ' code.
            If (Me.StatusCode.Expression IsNot Nothing) Then
                fd.StatusCode = Me.StatusCode.Get(context)
            End If
        End Sub

    End Class

End Namespace
