' Defines two workflow activities for a workflow task: one deletes the task and one marks it
' cancelled. Both evaluate the inherited RecordId argument in the activity context and pass it,
' with the provider, to the matching client operation. The delete and cancel paths run
' independently, with no shared state, so neither depends on the other having run.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.RecordOperations.WorkflowTask
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace RecordOperations.WorkflowTask

''' <summary>
''' The attribute sets the toolbox image and label and attaches RecordOperationDesigner.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "WorkflowTaskDelete (Execute)"), Designer(GetType(RecordOperationDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class WorkflowTaskDeleteOperation

    Inherits RecordOperation

    ''' <summary>
    ''' Forwards the id to WorkflowTaskDelete without reading the task first.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
        Dim recordIdValue As String = Me.RecordId.Get(context)

        WorkflowTaskDelete.ExecuteOperation(provider, recordIdValue)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Workflow Task: Delete"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Used to delete the given Workflow Task"
        End Get
    End Property
    ''' <summary>
    ''' Per-class Shared value behind RecordOperationId.
    ''' </summary>
    Private Shared _recordOperationId As Guid
    Public Overrides ReadOnly Property RecordOperationId As Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class

''' <summary>
''' Same structure as the delete activity, calling the cancel operation instead.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "WorkflowTaskMarkCancelled (Execute)"), Designer(GetType(RecordOperationDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class WorkflowTaskMarkCancelledOperation

    Inherits RecordOperation

    ''' <summary>
    ''' Cancelling is delegated to WorkflowTaskMarkCancelled. The activity reads no task fields and
    ''' returns nothing.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
        Dim recordIdValue As String = Me.RecordId.Get(context)

        WorkflowTaskMarkCancelled.ExecuteOperation(provider, recordIdValue)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Workflow Task: Mark Cancelled"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Used to cancel the given Workflow Task"
        End Get
    End Property
    ''' <summary>
    ''' Kept apart from the delete class's field because Shared members belong to their declaring
    ''' class.
    ''' </summary>
    Private Shared _recordOperationId As Guid
    Public Overrides ReadOnly Property RecordOperationId As Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class

End Namespace
