' Runs the web API client's first names delete as a workflow activity. The ID bound to the
' inherited RecordId argument is read for the current execution and sent with the provider to the
' client operation. The other members only describe the operation to the catalog.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.Configuration
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "FirstNamesDelete (Execute)")>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))>
    Public NotInheritable Class FirstNamesDeleteOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' The order matters: the argument must be read from the context before the call, because
        ''' the client takes a plain string, not the workflow argument.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
            Dim recordIdValue As String = RecordId.Get(context)
            Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.Configuration.FirstNamesDelete.ExecuteOperation(provider, recordIdValue)
        End Sub

        ''' <summary>
        ''' This returns the same literal on every call and depends on no instance state.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "First Names: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used to delete items from the first names table and associated genders."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property

        ''' <summary>
        ''' This is shared across all instances of this activity type.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid
    End Class
End Namespace
