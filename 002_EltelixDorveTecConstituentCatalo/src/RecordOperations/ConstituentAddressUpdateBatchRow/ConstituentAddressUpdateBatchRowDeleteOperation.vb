' Workflow activity that removes a constituent address update batch row. It reads the row's record
' ID from the workflow context and forwards it with the provider to the WebApiClient
' ConstituentAddressUpdateBatchRowDelete operation; the overridden properties give the catalog
' name, description and operation ID.
#Region "Imports"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

#End Region

Namespace RecordOperations.ConstituentAddressUpdateBatchRow

    '''<summary>
    ''' This deletion handles the deletion rules for deleting a row in the BATCHCONSTITUENTADDRESSUPDATE table.
    '''</summary>

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentAddressUpdateBatchRowDelete (Execute)")>
    <System.ComponentModel.Designer(GetType(RecordOperationDesigner))>
    Public NotInheritable Class ConstituentAddressUpdateBatchRowDeleteOperation : Inherits RecordOperation

#Region "Overrides"

        ''' <summary>
        ''' Resolves RecordId for this run and passes the string unchanged to
        ''' ConstituentAddressUpdateBatchRowDelete; this method adds no rules or checks, so the
        ''' outcome for a missing row depends on that call.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider)

            Dim id As String = Me.RecordId.Get(context)

            Catalog.WebApiClient.RecordOperations.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchRowDelete.ExecuteOperation(provider, id)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Address Update Batch Row: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This deletion handles the deletion rules for deleting a row in the BATCHCONSTITUENTADDRESSUPDATE table."
            End Get
        End Property

        ''' <summary>
        ''' Shared field, so every instance of this activity returns the same operation ID through
        ''' RecordOperationId.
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
