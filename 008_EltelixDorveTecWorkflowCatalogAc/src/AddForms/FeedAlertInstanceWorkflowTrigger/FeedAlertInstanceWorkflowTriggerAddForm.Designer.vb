Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.FeedAlertInstanceWorkflowTrigger

    <DesignerAttribute(GetType(AddFormDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FeedAlertInstanceWorkflowTriggerAddForm")>
    Public NotInheritable Class FeedAlertInstanceWorkflowTriggerAddForm
        Inherits AddForm(Of Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.FeedAlertInstanceWorkflowTrigger.FeedAlertInstanceWorkflowTriggerAddFormData)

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

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.FeedAlertInstanceWorkflowTrigger.FeedAlertInstanceWorkflowTriggerAddFormData

            Dim formData = Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.FeedAlertInstanceWorkflowTrigger.FeedAlertInstanceWorkflowTriggerAddForm.LoadData(provider)

            Return formData

        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Feed Alert Instance Workflow Trigger Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used to define a work flow trigger based on a feed alert instance"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Feed Alert Instance Workflow Trigger"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class

End Namespace
