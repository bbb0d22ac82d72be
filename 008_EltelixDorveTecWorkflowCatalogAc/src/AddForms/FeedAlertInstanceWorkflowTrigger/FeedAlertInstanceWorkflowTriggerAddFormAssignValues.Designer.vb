Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.FeedAlertInstanceWorkflowTrigger

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "FeedAlertInstanceWorkflowTriggerAddForm (Assign Values)")>
    Public NotInheritable Class FeedAlertInstanceWorkflowTriggerAddFormAssignValues
        Inherits FormDataAssignValues(Of Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.FeedAlertInstanceWorkflowTrigger.FeedAlertInstanceWorkflowTriggerAddFormData)

        Public Property WORKFLOWID As InArgument(Of Nullable(Of Guid))

        Public Property FEEDALERTINSTANCEID As InArgument(Of Nullable(Of Guid))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext,
                                                    ByVal fd As Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.FeedAlertInstanceWorkflowTrigger.FeedAlertInstanceWorkflowTriggerAddFormData)

            If (Me.WORKFLOWID.Expression IsNot Nothing) Then
                fd.WORKFLOWID = Me.WORKFLOWID.Get(context)
            End If
            If (Me.FEEDALERTINSTANCEID.Expression IsNot Nothing) Then
                fd.FEEDALERTINSTANCEID = Me.FEEDALERTINSTANCEID.Get(context)
            End If

        End Sub

    End Class

End Namespace
