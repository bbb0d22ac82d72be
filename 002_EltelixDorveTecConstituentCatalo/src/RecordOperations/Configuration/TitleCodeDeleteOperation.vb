' Runs one title code delete as a workflow activity. When executed, it reads the record ID bound
' to the activity and passes it, with the web service provider, to the client-side TitleCodeDelete
' operation. The name, description and identifier properties only report fixed values that
' describe the activity.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.Configuration
<Designer(GetType(RecordOperationDesigner)),
 GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
     "TitleCodeDelete (Execute)")> _
Public NotInheritable Class TitleCodeDeleteOperation
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

    ''' <summary>
    ''' Shared, so every instance of this activity reports the same identifier, built once when the
    ''' type is first used.
    ''' </summary>
    Private Shared _recordOperationId As New Guid("4256616b-4a00-4dd2-902a-582b6225d619")

    Protected Overrides Sub ExecuteRecordOperation(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)

        ' The argument is resolved against this execution's context. The string goes on unchanged,
        ' so nothing here checks for a null or empty ID.
        Dim p_recordId As String = Me.RecordId.Get(context)

        Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.Configuration.TitleCodeDelete.ExecuteOperation( _
            provider, _
            p_recordId _
        )

    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Title Code: Delete"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Used to delete items from the title code table and title code configuration tables."
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As System.Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class
End Namespace
