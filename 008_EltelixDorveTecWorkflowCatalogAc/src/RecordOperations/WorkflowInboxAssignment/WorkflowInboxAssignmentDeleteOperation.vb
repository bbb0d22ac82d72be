' Offers a single workflow activity that deletes a workflow inbox assignment.
' ExecuteRecordOperation evaluates the inherited RecordId argument and passes it, with the
' provider, to WorkflowInboxAssignmentDelete in the web API client. The remaining members return
' fixed catalog text and a Shared operation id.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.RecordOperations.WorkflowInboxAssignment
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace RecordOperations.WorkflowInboxAssignment

<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "WorkflowInboxAssignmentDelete (Execute)"), Designer(GetType(RecordOperationDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class WorkflowInboxAssignmentDeleteOperation

    Inherits RecordOperation

    ''' <summary>
    ''' The id reaches the client exactly as the bound expression produced it, and all deletion
    ''' logic lives in the client call.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
        Dim recordIdValue As String = Me.RecordId.Get(context)

        WorkflowInboxAssignmentDelete.ExecuteOperation(provider, recordIdValue)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Workflow Inbox Assignment: Delete"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Used to delete the given Workflow Inbox Assignment"
        End Get
    End Property
    ''' <summary>
    ''' Shared, so one value serves every instance of this activity through RecordOperationId.
    ''' </summary>
    Private Shared _recordOperationId As Guid
    Public Overrides ReadOnly Property RecordOperationId As Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class

End Namespace
