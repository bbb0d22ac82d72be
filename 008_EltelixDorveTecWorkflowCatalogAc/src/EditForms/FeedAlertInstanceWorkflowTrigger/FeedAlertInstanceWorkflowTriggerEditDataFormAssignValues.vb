' Lets a workflow change the workflow ID and feed alert instance ID on Feed Alert Instance
' Workflow Trigger form data. The FormDataAssignValues base passes in the form data object and
' calls AssignValuesToFormData, which overwrites only the fields whose arguments are bound.
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.FeedAlertInstanceWorkflowTrigger
Imports System.Activities

Namespace EditForms.FeedAlertInstanceWorkflowTrigger
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "FeedAlertInstanceWorkflowTriggerEditDataForm (Assign Values)")>                       _
Public NotInheritable Class FeedAlertInstanceWorkflowTriggerEditDataFormAssignValues
    Inherits FormDataAssignValues(Of FeedAlertInstanceWorkflowTriggerEditDataFormData)


    Public Property WORKFLOWID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property FEEDALERTINSTANCEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As FeedAlertInstanceWorkflowTriggerEditDataFormData)
        ' An unbound argument keeps the current field value, and a bound one replaces it even when
        ' it evaluates to Nothing. For example, FEEDALERTINSTANCEID bound to an expression
        ' yielding Nothing, with WORKFLOWID unbound, clears fd.FEEDALERTINSTANCEID and leaves
        ' fd.WORKFLOWID alone.
        Dim argHandle As InArgument = WORKFLOWID
        If argHandle.Expression IsNot Nothing Then
            fd.WORKFLOWID = WORKFLOWID.Get(context)
        End If
        argHandle = FEEDALERTINSTANCEID
        If argHandle.Expression IsNot Nothing Then
            fd.FEEDALERTINSTANCEID = FEEDALERTINSTANCEID.Get(context)
        End If

    End Sub

End Class
End Namespace
