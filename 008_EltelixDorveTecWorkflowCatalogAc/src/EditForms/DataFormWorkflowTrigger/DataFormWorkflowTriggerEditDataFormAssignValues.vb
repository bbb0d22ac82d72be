' Lets a workflow change the workflow ID and trigger form instance ID of Data Form Workflow
' Trigger form data it already holds. The FormDataAssignValues base passes the form data object to
' AssignValuesToFormData. That method copies only the arguments that are bound.
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.DataFormWorkflowTrigger
Imports System.Activities

Namespace EditForms.DataFormWorkflowTrigger
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "DataFormWorkflowTriggerEditDataForm (Assign Values)")>                       _
Public NotInheritable Class DataFormWorkflowTriggerEditDataFormAssignValues
    Inherits FormDataAssignValues(Of DataFormWorkflowTriggerEditDataFormData)


    Public Property WORKFLOWID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property TRIGGERFORMINSTANCEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As DataFormWorkflowTriggerEditDataFormData)
        ' Expression is read through the non-generic InArgument, so one variable can serve both
        ' checks. A bound argument that evaluates to Nothing still overwrites the field with
        ' Nothing, while an unbound one leaves the field exactly as it was.
        Dim argHandle As InArgument = WORKFLOWID
        If argHandle.Expression IsNot Nothing Then
            fd.WORKFLOWID = WORKFLOWID.Get(context)
        End If
        argHandle = TRIGGERFORMINSTANCEID
        If argHandle.Expression IsNot Nothing Then
            fd.TRIGGERFORMINSTANCEID = TRIGGERFORMINSTANCEID.Get(context)
        End If

    End Sub

End Class
End Namespace
