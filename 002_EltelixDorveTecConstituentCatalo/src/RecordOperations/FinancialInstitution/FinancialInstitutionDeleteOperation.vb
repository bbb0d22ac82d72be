' Turns the web API client's financial institution delete into a workflow activity. When it runs,
' the record ID is read from the activity context and forwarded, together with the given service
' provider, to the client's ExecuteOperation. Three read-only overrides describe the operation for
' the catalog.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.FinancialInstitution
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "FinancialInstitutionDelete (Execute)")>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class FinancialInstitutionDeleteOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' The argument must be resolved before the call, because the client takes the plain string
        ''' value.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
            Dim recordIdValue As String = RecordId.Get(context)
            Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.FinancialInstitution.FinancialInstitutionDelete.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Financial Institution: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                ' This is a constant description returned unchanged on every call.
                Return "This deletion handles only the basic deletion rules for a constituent financial institution (currently none)."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' This is one shared value for the class, read by the property above.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid
    End Class

End Namespace
