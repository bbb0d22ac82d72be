' A workflow activity that deletes one user-defined smart query. The record ID is taken from the
' activity context and sent, with the provider, to UserDefinedSmartQueryDelete.ExecuteOperation.
' The overridden properties give RecordOperation the catalog name, description and operation ID.
' The class holds no state for each run.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace RecordOperations.SmartQuery
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "UserDefinedSmartQueryDelete (Execute)")> _
<Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
Public NotInheritable Class UserDefinedSmartQueryDeleteOperation
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

    ''' <summary>
    ''' Because the field is Shared, all instances report the same GUID through RecordOperationId.
    ''' </summary>
    Private Shared _recordOperationId As Global.System.Guid

    Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
        
        ' Get RECORDID from context
        Dim actRECORDID As String
        actRECORDID = RecordId.Get(context)
        
        ' No validation happens before this call, so whatever string the argument yields is
        ' deleted by ID downstream. Errors from the client propagate to the workflow.
        Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.SmartQuery.UserDefinedSmartQueryDelete.ExecuteOperation(provider, actRECORDID)
        
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "User-defined Smart Query: Delete"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Deletes a user-defined smart query based on a given ID."
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Global.System.Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class
End Namespace
