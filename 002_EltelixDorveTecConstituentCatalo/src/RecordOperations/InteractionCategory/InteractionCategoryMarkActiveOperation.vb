' Exposes the web API client's mark-active call for an interaction category as a workflow
' activity. ExecuteRecordOperation reads the record ID for the current execution and passes it,
' with the provider it was handed, to that client operation. The remaining members describe the
' operation to the catalog.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.InteractionCategory
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "InteractionCategoryMarkActive (Execute)")>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))>
    Public NotInheritable Class InteractionCategoryMarkActiveOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' This has no Try block, so errors from reading the argument or from the client call
        ''' propagate to the caller.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
            ' The argument is read first because the client expects the resolved string.
            Dim recordIdValue As String = RecordId.Get(context)
            Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.InteractionCategory.InteractionCategoryMarkActive.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Category: Mark Active"
            End Get
        End Property

        ''' <summary>
        ''' This returns a constant description that does not depend on the record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This record operation is used to toggle the mark active status of an interaction category."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' This is one shared value for the class.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid
    End Class
End Namespace
