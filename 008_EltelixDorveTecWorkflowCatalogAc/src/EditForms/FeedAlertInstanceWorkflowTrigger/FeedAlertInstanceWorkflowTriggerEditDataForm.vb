' Exposes the feed alert instance workflow trigger edit form as a workflow activity, typed on its
' form data class. Two nullable Guid input arguments can be copied into the form data.
' ExecuteDataFormLoad fetches a record by its id through the web API client class of the same
' name. The class supplies only these overrides and three catalog spec strings to the EditForm
' base.
Option Explicit On
Option Strict On
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.FeedAlertInstanceWorkflowTrigger
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.FeedAlertInstanceWorkflowTrigger

    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FeedAlertInstanceWorkflowTriggerEditDataForm")> _
    <Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class FeedAlertInstanceWorkflowTriggerEditDataForm
        Inherits EditForm(Of FeedAlertInstanceWorkflowTriggerEditDataFormData)
        Public Property WORKFLOWID As InArgument(Of Guid?)
        Public Property FEEDALERTINSTANCEID As InArgument(Of Guid?)
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As FeedAlertInstanceWorkflowTriggerEditDataFormData)
            ' Only an argument with a bound expression is copied. An unbound WORKFLOWID leaves
            ' fd's value as it was, but a bound expression that evaluates to Nothing does write
            ' Nothing into the nullable field.
            If Me.WORKFLOWID.Expression IsNot Nothing Then
                fd.WORKFLOWID = WORKFLOWID.Get(context)
            End If
            If Me.FEEDALERTINSTANCEID.Expression IsNot Nothing Then
                fd.FEEDALERTINSTANCEID = FEEDALERTINSTANCEID.Get(context)
            End If
        End Sub
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As FeedAlertInstanceWorkflowTriggerEditDataFormData
            ' The Global-qualified path is needed because the unqualified name would resolve to
            ' this activity class, which has the same name as the web API client class that owns
            ' LoadData.
            Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.FeedAlertInstanceWorkflowTrigger.FeedAlertInstanceWorkflowTriggerEditDataForm.LoadData(provider, recordId)
        End Function
        ''' <summary>
        ''' Name of the corresponding catalog spec's name.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Feed Alert Instance Workflow Trigger Edit Data Form"
            End Get
        End Property
        ''' <summary>
        ''' Description of the corresponding catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Used to define a work flow trigger based on a feed alert instance"
            End Get
        End Property
        ''' <summary>
        ''' Data record type of the corresponding catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Feed Alert Instance Workflow Trigger"
            End Get
        End Property
    End Class
End Namespace
