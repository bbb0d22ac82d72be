' Runs one relationship manager delete as a workflow activity. When executed, it reads the record
' ID bound to the activity and hands it, together with the provider passed in, to the client-side
' RelationshipManagerDelete operation. The remaining members only return fixed catalog text and a
' fixed identifier.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.RelationshipManager
<Designer(GetType(RecordOperationDesigner)),
 GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
     "RelationshipManagerDelete (Execute)")> _
Public NotInheritable Class RelationshipManagerDeleteOperation
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

    ''' <summary>
    ''' One value for the whole type, shared by all instances and returned by RecordOperationId.
    ''' </summary>
    Private Shared _recordOperationId As New Guid("4857F9B9-E647-416C-A07D-7A3434F05DA3")

    Protected Overrides Sub ExecuteRecordOperation(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
        
        ' Get must be given the context of the current execution, because the same activity can
        ' run many times with different bound values.
        Dim p_recordId As String = Me.RecordId.Get(context)
        
        Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.RelationshipManager.RelationshipManagerDelete.ExecuteOperation( _
            provider, _
            p_recordId _
        )

    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Relationship Manager: Delete"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Delete a relationship manager on a constituent"
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As System.Guid
        Get
            Return _recordOperationId
        End Get
    End Property    

End Class
End Namespace
