' Supplies three workflow activities that delete, disable or enable a feed alert instance workflow
' trigger. In each, ExecuteRecordOperation evaluates the inherited RecordId argument in the
' activity context. It then forwards that string and the provider to the like-named operation in
' the web API client. CatalogSpecName and CatalogSpecDescription return fixed text, and
' RecordOperationId reads a Shared field private to each class. The three classes touch no common
' data.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.RecordOperations.FeedAlertInstanceWorkflowTrigger
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace RecordOperations.FeedAlertInstanceWorkflowTrigger

''' <summary>
''' Sealed record-operation activity for deletion, labelled in the toolbox by its attribute and
''' edited with RecordOperationDesigner.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "FeedAlertInstanceWorkflowTriggerDelete (Execute)"), Designer(GetType(RecordOperationDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class FeedAlertInstanceWorkflowTriggerDeleteOperation

    Inherits RecordOperation

    ''' <summary>
    ''' Reads the id first and then calls the client, because the argument's value exists only
    ''' within this execution's context.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
        Dim recordIdValue As String = Me.RecordId.Get(context)

        FeedAlertInstanceWorkflowTriggerDelete.ExecuteOperation(provider, recordIdValue)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Feed Alert Instance Workflow Trigger: Delete"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Deletes the specified feed alert instance workflow trigger"
        End Get
    End Property
    ''' <summary>
    ''' One value per class, read by every instance through RecordOperationId.
    ''' </summary>
    Private Shared _recordOperationId As Guid
    Public Overrides ReadOnly Property RecordOperationId As Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class

''' <summary>
''' Differs from the delete activity only in the client operation and catalog text.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "FeedAlertInstanceWorkflowTriggerDisable (Execute)"), Designer(GetType(RecordOperationDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class FeedAlertInstanceWorkflowTriggerDisableOperation

    Inherits RecordOperation

    ''' <summary>
    ''' Hands the id to FeedAlertInstanceWorkflowTriggerDisable, and any failure there surfaces from
    ''' this call.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
        Dim recordIdValue As String = Me.RecordId.Get(context)

        FeedAlertInstanceWorkflowTriggerDisable.ExecuteOperation(provider, recordIdValue)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Feed Alert Instance Workflow Trigger: Disable"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Disables the given feed alert instance workflow trigger"
        End Get
    End Property
    ''' <summary>
    ''' Held separately from the identically named fields in the sibling classes, since Shared
    ''' members belong to their declaring class.
    ''' </summary>
    Private Shared _recordOperationId As Guid
    Public Overrides ReadOnly Property RecordOperationId As Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class

<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "FeedAlertInstanceWorkflowTriggerEnable (Execute)"), Designer(GetType(RecordOperationDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class FeedAlertInstanceWorkflowTriggerEnableOperation

    Inherits RecordOperation

    ''' <summary>
    ''' Forwards the evaluated record id to FeedAlertInstanceWorkflowTriggerEnable unaltered.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
        Dim recordIdValue As String = Me.RecordId.Get(context)

        FeedAlertInstanceWorkflowTriggerEnable.ExecuteOperation(provider, recordIdValue)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Feed Alert Instance Workflow Trigger: Enable"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Enables the given feed alert instance workflow trigger"
        End Get
    End Property
    Private Shared _recordOperationId As Guid
    Public Overrides ReadOnly Property RecordOperationId As Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class

End Namespace
