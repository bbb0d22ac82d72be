' Workflow activity for deleting a bank constituency. It takes the record ID from the workflow
' context and hands it with the provider to the WebApiClient BankConstituencyDelete operation, and
' its overridden properties supply the catalog identity.
#Region "Imports"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

#End Region

Namespace RecordOperations.Bank

    '''<summary>
    ''' This record operation is used to handle the rules of deleting a bank constituency.
    '''</summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "BankConstituencyDelete (Execute)")>
    <System.ComponentModel.Designer(GetType(RecordOperationDesigner))>
    Public NotInheritable Class BankConstituencyDeleteOperation : Inherits RecordOperation

#Region "Overrides"

        ''' <summary>
        ''' Resolves RecordId against this run's context, then calls BankConstituencyDelete with
        ''' that string unaltered; nothing here checks the ID first, so the delete call decides what
        ''' an empty or unknown ID means.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider)

            Dim id As String = Me.RecordId.Get(context)

            Catalog.WebApiClient.RecordOperations.Bank.BankConstituencyDelete.ExecuteOperation(provider, id)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Bank Constituency: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This record operation is used to handle the rules of deleting a bank constituency."
            End Get
        End Property

        ''' <summary>
        ''' Shared field, so RecordOperationId returns a single value for all instances.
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
