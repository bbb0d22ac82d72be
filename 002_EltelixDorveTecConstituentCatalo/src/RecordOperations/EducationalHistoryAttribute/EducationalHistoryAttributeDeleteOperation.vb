' Makes the web API client's educational history attribute delete usable as a workflow activity.
' The record ID is read from the context during execution and passed, along with the service
' provider, to the client operation. The remaining members only describe the operation to the
' catalog.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.EducationalHistoryAttribute
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "EducationalHistoryAttributeDelete (Execute)")>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class EducationalHistoryAttributeDeleteOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' Nothing is caught here, so a failed delete surfaces as an exception to the caller
        ''' instead of being swallowed.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
            ' RecordId is inherited, and Get returns the value bound to it for the current
            ' execution.
            Dim recordIdValue As String = RecordId.Get(context)
            Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.EducationalHistoryAttribute.EducationalHistoryAttributeDelete.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Educational History Attribute: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Removes an educational history attribute from the system."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' This is one shared value for the class, and it is only read by the property above.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid
    End Class
End Namespace
