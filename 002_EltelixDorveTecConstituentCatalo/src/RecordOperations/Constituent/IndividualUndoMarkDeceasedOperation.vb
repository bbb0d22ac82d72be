' Makes the web API client's undo-mark-deceased operation available as a workflow activity. At
' execution the record ID is taken from the activity context and forwarded, with the service
' provider, to the client's ExecuteOperation. Catalog name, description and operation ID come from
' read-only overrides.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.Constituent
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "IndividualUndoMarkDeceased (Execute)")>
    Public NotInheritable Class IndividualUndoMarkDeceasedOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
            ' Get resolves the value bound to the RecordId argument for this run. The context is
            ' needed because one activity definition can execute many times.
            Dim recordIdValue As String = RecordId.Get(context)
            Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.Constituent.IndividualUndoMarkDeceased.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Individual: Undo Mark Deceased"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Undo marking an individual deceased."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' This is one value for the type, not per instance.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
