' Toggles one response's active status through a workflow activity. At execution it reads the
' bound record ID and sends it, with the supplied provider, to
' ResponseToggleActive.ExecuteOperation. The other members only supply constant catalog text and a
' constant identifier for the activity.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.Response
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
     "ResponseToggleActive (Execute)"),
 Designer(GetType(RecordOperationDesigner))> _
Public NotInheritable Class ResponseToggleActiveOperation
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

    ''' <summary>
    ''' Shared across all instances, so the activity keeps one identifier no matter how many copies
    ''' a workflow holds.
    ''' </summary>
    Private Shared _recordOperationId As New Guid("fde92820-5d04-4f31-907f-824b08b6d515")

    Protected Overrides Sub ExecuteRecordOperation(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)

        ' The value comes from this run's context. It is forwarded exactly as read, with no
        ' parsing or validation here.
        Dim p_recordId As String = Me.RecordId.Get(context)

        Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.Response.ResponseToggleActive.ExecuteOperation( _
            provider, _
            p_recordId _
        )

    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Response: Toggle Active"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This record operation is used to toggle the active status of a response."
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As System.Guid
        Get
            Return _recordOperationId
        End Get
    End Property    

End Class
End Namespace
