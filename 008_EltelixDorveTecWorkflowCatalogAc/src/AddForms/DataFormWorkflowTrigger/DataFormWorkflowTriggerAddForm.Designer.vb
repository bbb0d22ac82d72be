Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.DataFormWorkflowTrigger

    <DesignerAttribute(GetType(AddFormDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "DataFormWorkflowTriggerAddForm")>
    Public NotInheritable Class DataFormWorkflowTriggerAddForm
        Inherits AddForm(Of Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerAddFormData)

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

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerAddFormData

            Dim formData = Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerAddForm.LoadData(provider)

            Return formData

        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Data Form Workflow Trigger Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used to define a work flow trigger based on a data form instance"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Data Form Workflow Trigger"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class

End Namespace
