' Wraps the web API client's interaction attachment delete so a workflow can execute it. The
' record ID bound to the inherited argument is resolved from the activity context and handed, with
' the service provider, to the client operation. Name, description and operation ID are provided
' by read-only overrides.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.InteractionAttachment
    ''' <summary>
    ''' The toolbox attribute gives the embedded icon resource and the toolbox label. The Designer
    ''' attribute assigns the shared record operation designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "InteractionAttachmentDelete (Execute)")>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))>
    Public NotInheritable Class InteractionAttachmentDeleteOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' Nothing is returned or caught, so callers learn of a failure only through a propagated
        ''' exception.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
            Dim recordIdValue As String = RecordId.Get(context)
            Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.InteractionAttachment.InteractionAttachmentDelete.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Attachment: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This deletion handles only the basic deletion rules for a interaction attachment (currently none)."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' This is one value shared by the whole class.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid
    End Class
End Namespace
