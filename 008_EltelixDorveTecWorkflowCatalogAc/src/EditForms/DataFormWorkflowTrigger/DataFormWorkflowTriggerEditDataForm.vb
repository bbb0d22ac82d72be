' Combines the load and assign steps for the Data Form Workflow Trigger edit form in one activity.
' The EditForm base calls ExecuteDataFormLoad to fetch the form data for a record ID through the
' client's static LoadData. It calls AssignValuesToFormData to overwrite the workflow ID and
' trigger form instance ID with any bound arguments. The base class decides the order of these
' calls, which form data object the assign step receives and what happens to the data afterwards.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.DataFormWorkflowTrigger
Imports System.Activities

Namespace EditForms.DataFormWorkflowTrigger
<ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "DataFormWorkflowTriggerEditDataForm")>                       _
<Designer(GetType(EditFormDesigner))>                 _
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>   _
Public NotInheritable Class DataFormWorkflowTriggerEditDataForm
    Inherits EditForm(Of DataFormWorkflowTriggerEditDataFormData)


    Public Property WORKFLOWID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property TRIGGERFORMINSTANCEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As DataFormWorkflowTriggerEditDataFormData)
        ' Only bound arguments are copied. An unbound one leaves the field as the base delivered
        ' it, while a bound one that yields Nothing clears that field. For example, WORKFLOWID
        ' bound and TRIGGERFORMINSTANCEID unbound changes only fd.WORKFLOWID.
        Dim argHandle As InArgument = WORKFLOWID
        If argHandle.Expression IsNot Nothing Then
            fd.WORKFLOWID = WORKFLOWID.Get(context)
        End If
        argHandle = TRIGGERFORMINSTANCEID
        If argHandle.Expression IsNot Nothing Then
            fd.TRIGGERFORMINSTANCEID = TRIGGERFORMINSTANCEID.Get(context)
        End If

    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As DataFormWorkflowTriggerEditDataFormData
        ' The Global-qualified name is required because this activity class has the same name as
        ' the client class. Unqualified, the name would resolve to this class, not to the one that
        ' has LoadData.
        Dim returnValue As DataFormWorkflowTriggerEditDataFormData = Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerEditDataForm.LoadData(provider, recordId)
        Return returnValue
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Data Form Workflow Trigger Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Used to define a work flow trigger based on a data form instance"
        End Get
    End Property

    ''' <summary>
    ''' This must match the record type that recordId identifies when the base loads the form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Data Form Workflow Trigger"
        End Get
    End Property

End Class
End Namespace
