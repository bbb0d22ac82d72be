' Workflow activity for deleting a constituent attachment. It resolves the record ID from the
' workflow context and forwards it with the provider to the WebApiClient
' ConstituentAttachmentDelete operation; the overridden properties identify the activity in the
' catalog.
#Region "Imports"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

#End Region

Namespace RecordOperations.ConstituentAttachment

    '''<summary>
    ''' This deletion handles only the basic deletion rules for a constituent attachment (currently none).
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentAttachmentDelete (Execute)")>
    <System.ComponentModel.Designer(GetType(RecordOperationDesigner))>
    Public NotInheritable Class ConstituentAttachmentDeleteOperation : Inherits RecordOperation

#Region "Overrides"

        ''' <summary>
        ''' Performs no delete rules itself: the context-resolved RecordId goes unchanged to
        ''' ConstituentAttachmentDelete, so an empty or unknown ID is dealt with there.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider)

            Dim id As String = Me.RecordId.Get(context)

            Catalog.WebApiClient.RecordOperations.ConstituentAttachment.ConstituentAttachmentDelete.ExecuteOperation(provider, id)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Attachment: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This deletion handles only the basic deletion rules for a constituent attachment (currently none)."
            End Get
        End Property

        ''' <summary>
        ''' Shared across instances, so RecordOperationId returns one value for every
        ''' ConstituentAttachmentDeleteOperation.
        ''' </summary>
        Private Shared _recordOperationId As Guid

        Public Overrides ReadOnly Property RecordOperationId() As Guid
            Get
                Return _recordOperationId
            End Get
        End Property

#End Region

    End Class

End Namespace
