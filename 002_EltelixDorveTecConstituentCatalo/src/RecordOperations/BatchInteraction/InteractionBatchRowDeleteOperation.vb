' Exposes the web API client's interaction batch row delete as a workflow activity. When the
' activity runs, ExecuteRecordOperation reads the record ID from the context and passes it, with
' the service provider it was given, to the client call. The three properties return fixed catalog
' metadata.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.BatchInteraction
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "InteractionBatchRowDelete (Execute)")>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))>
    Public NotInheritable Class InteractionBatchRowDeleteOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' There is no Try block here, so an exception from reading the argument or from the delete
        ''' call propagates to whatever invoked this override.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
            ' RecordId is not declared in this class, so it comes from the base class. Get needs
            ' the context because an argument's value is resolved per execution.
            Dim recordIdValue As String = RecordId.Get(context)
            Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.BatchInteraction.InteractionBatchRowDelete.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Batch Row: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This deletion handles the deletion rules for deleting a interaction batch row."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' The field is Shared, so the class holds one value rather than one per activity instance.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid
    End Class
End Namespace
