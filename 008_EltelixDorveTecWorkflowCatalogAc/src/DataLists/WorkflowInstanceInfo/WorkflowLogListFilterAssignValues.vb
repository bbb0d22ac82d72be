' Lets a workflow fill the date range of a WorkflowLogListFilterData object. The base class
' supplies the filter object and calls AssignValuesToFilterData, which copies only the arguments
' that were bound in the designer.
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.DataLists.WorkflowInstanceInfo
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace DataLists.WorkflowInstanceInfo
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "WorkflowLogList (Filter Assign Values)")>                       _
Public NotInheritable Class WorkflowLogListFilterAssignValues
    Inherits DataListFilterAssignValues(Of WorkflowLogListFilterData)


    Public Property STARTDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTimeOffset))

    Public Property ENDDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTimeOffset))

    Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As WorkflowLogListFilterData)
        ' The variable is typed as the non-generic InArgument so that one variable can test each
        ' argument's Expression in turn. An unbound argument leaves its field untouched, while a
        ' bound one that evaluates to Nothing clears it. For example, STARTDATE bound to Nothing
        ' with ENDDATE unbound gives fd.STARTDATE = Nothing and keeps the old fd.ENDDATE.
        Dim argHandle As InArgument = STARTDATE
        If argHandle.Expression IsNot Nothing Then
            fd.STARTDATE = STARTDATE.Get(context)
        End If
        argHandle = ENDDATE
        If argHandle.Expression IsNot Nothing Then
            fd.ENDDATE = ENDDATE.Get(context)
        End If

    End Sub

End Class
End Namespace
