' Exposes the web API client's mark-inactive call for a correspondence process as a workflow
' activity. The record ID is resolved from the activity context at run time and sent, with the
' service provider, to that client operation. The read-only overrides describe the operation to
' the catalog.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.CorrespondenceProcess
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "CorrespondenceProcessMarkInactive (Execute)")>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))>
    Public NotInheritable Class CorrespondenceProcessMarkInactiveOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' No exception handling exists here, so errors from reading the argument or from the
        ''' client call flow up to the workflow runtime's caller.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
            ' The argument is read through the context because its value belongs to this
            ' execution, not to the activity object.
            Dim recordIdValue As String = RecordId.Get(context)
            Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.CorrespondenceProcess.CorrespondenceProcessMarkInactive.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Correspondence Process: Mark Inactive"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Marks a correspondence process inactive."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' This is shared across every instance of this class.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid
    End Class
End Namespace
