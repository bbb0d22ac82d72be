' Makes the web API client's mark-inactive call for an interaction category available as a
' workflow activity. The record ID bound to the inherited argument is read from the context during
' execution and forwarded, along with the service provider, to the client. Read-only overrides
' supply the catalog name, description and operation ID.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.InteractionCategory
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "InteractionCategoryMarkInactive (Execute)")>
    Public NotInheritable Class InteractionCategoryMarkInactiveOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' The call returns nothing here, and a failure surfaces only as an exception passed up to
        ''' the invoker.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
            ' The context is needed because the argument's value is resolved per execution.
            Dim recordIdValue As String = RecordId.Get(context)
            Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.InteractionCategory.InteractionCategoryMarkInactive.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Category: Mark Inactive"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This record operation is used to mark an interaction category inactive."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' This is shared, so all instances of the activity read the same value.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid
    End Class
End Namespace
