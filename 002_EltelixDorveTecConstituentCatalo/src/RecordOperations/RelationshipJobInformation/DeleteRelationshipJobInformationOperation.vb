' Wraps the web API client's relationship job information delete as a workflow activity. When
' executed, the record ID is resolved from the activity context and passed, together with the
' service provider, to the client's ExecuteOperation. The other members return fixed catalog
' metadata.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.RelationshipJobInformation
    ''' <summary>
    ''' The Designer attribute assigns the shared record operation designer. The toolbox attribute
    ''' gives the icon resource and the label shown in the toolbox.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "DeleteRelationshipJobInformation (Execute)")>
    Public NotInheritable Class DeleteRelationshipJobInformationOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' No validation or exception handling is done here, so the ID is forwarded as read and
        ''' errors propagate.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
            Dim recordIdValue As String = RecordId.Get(context)
            Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.RelationshipJobInformation.DeleteRelationshipJobInformation.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Delete: Relationship Job Information"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Delete relationship job information"
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' This field is Shared, holding a single value for the class.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid
    End Class
End Namespace
