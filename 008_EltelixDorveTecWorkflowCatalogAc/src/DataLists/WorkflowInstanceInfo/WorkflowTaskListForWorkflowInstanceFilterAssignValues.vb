' Lets a workflow set the include-completed flag on a
' WorkflowTaskListForWorkflowInstanceFilterData object. The base class provides the filter object
' and calls AssignValuesToFilterData, which writes the flag only when the argument is bound.
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.DataLists.WorkflowInstanceInfo
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace DataLists.WorkflowInstanceInfo
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "WorkflowTaskListForWorkflowInstance (Filter Assign Values)")> _
Public NotInheritable Class WorkflowTaskListForWorkflowInstanceFilterAssignValues
    Inherits DataListFilterAssignValues(Of WorkflowTaskListForWorkflowInstanceFilterData)


    Public Property INCLUDECOMPLETED As InArgument(Of Global.System.Nullable(Of Boolean))

    Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As WorkflowTaskListForWorkflowInstanceFilterData)
        ' Checking Expression instead of the value separates "not bound" from "bound to Nothing".
        ' An unbound argument keeps the flag already in fd, while a bound one that evaluates to
        ' Nothing sets it to Nothing.
        Dim argHandle As InArgument = INCLUDECOMPLETED
        If argHandle.Expression IsNot Nothing Then
            fd.INCLUDECOMPLETED = INCLUDECOMPLETED.Get(context)
        End If

    End Sub

End Class
End Namespace
