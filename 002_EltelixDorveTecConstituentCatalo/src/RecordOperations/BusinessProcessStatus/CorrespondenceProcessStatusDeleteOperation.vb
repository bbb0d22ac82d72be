' Wraps the correspondence process status delete of the web API client so a workflow can run it as
' an activity. The record ID argument is resolved from the activity context and then handed, with
' the provider, to the client's ExecuteOperation. Name, description and operation ID are exposed
' as read-only overrides for the catalog.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.BusinessProcessStatus
    ''' <summary>
    ''' The toolbox attribute names the embedded icon resource and the label shown in the designer
    ''' toolbox. The Designer attribute selects the designer used to edit the activity.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "CorrespondenceProcessStatusDelete (Execute)")>
    Public NotInheritable Class CorrespondenceProcessStatusDeleteOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' Nothing is returned and nothing is caught, so success is silent and failures surface as
        ''' exceptions.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
            Dim recordIdValue As String = RecordId.Get(context)
            Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.BusinessProcessStatus.CorrespondenceProcessStatusDelete.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Correspondence Process Status: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This handles the deletion of a correspondence process status."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' This is a single shared value for the class, and the property above only reads it.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid
    End Class

End Namespace
