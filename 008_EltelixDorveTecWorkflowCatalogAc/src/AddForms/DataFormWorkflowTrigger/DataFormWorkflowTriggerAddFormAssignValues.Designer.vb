Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.DataFormWorkflowTrigger

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "DataFormWorkflowTriggerAddForm (Assign Values)")>
    Public NotInheritable Class DataFormWorkflowTriggerAddFormAssignValues
        Inherits FormDataAssignValues(Of Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerAddFormData)

        Public Property WORKFLOWID As InArgument(Of Nullable(Of Guid))

        Public Property TRIGGERFORMINSTANCEID As InArgument(Of Nullable(Of Guid))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext,
                                                    ByVal fd As Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerAddFormData)

            If (Me.WORKFLOWID.Expression IsNot Nothing) Then
                fd.WORKFLOWID = Me.WORKFLOWID.Get(context)
            End If
            If (Me.TRIGGERFORMINSTANCEID.Expression IsNot Nothing) Then
                fd.TRIGGERFORMINSTANCEID = Me.TRIGGERFORMINSTANCEID.Get(context)
            End If

        End Sub

    End Class

End Namespace
