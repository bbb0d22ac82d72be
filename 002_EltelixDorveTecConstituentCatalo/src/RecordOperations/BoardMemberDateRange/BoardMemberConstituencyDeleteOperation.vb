' Workflow activity that deletes a board member constituency. At run time it resolves the record
' ID from the workflow context and forwards it with the provider to the WebApiClient
' BoardMemberConstituencyDelete operation; the overridden properties give its catalog name,
' description and operation ID.
#Region "Imports"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

#End Region

Namespace RecordOperations.BoardMemberDateRange

    '''<summary>
    ''' This record operation is used to handle the rules of deleting a board member constituency.
    '''</summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "BoardMemberConstituencyDelete (Execute)")>
    <System.ComponentModel.Designer(GetType(RecordOperationDesigner))>
    Public NotInheritable Class BoardMemberConstituencyDeleteOperation : Inherits RecordOperation

#Region "Overrides"

        ''' <summary>
        ''' Holds no delete logic itself: RecordId is evaluated in this context and passed unchanged
        ''' to BoardMemberConstituencyDelete, so any rule checks or failures come from that call.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider)

            Dim id As String = Me.RecordId.Get(context)

            Catalog.WebApiClient.RecordOperations.BoardMemberDateRange.BoardMemberConstituencyDelete.ExecuteOperation(provider, id)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Board Member Constituency: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This record operation is used to handle the rules of deleting a board member constituency."
            End Get
        End Property

        ''' <summary>
        ''' Declared Shared, so every instance of this activity reports the same operation ID.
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
