' Workflow activity for deleting a constituency. It resolves the record ID from the workflow
' context and passes it with the web service provider to the WebApiClient ConstituencyDelete
' operation; the other overrides supply catalog metadata.
#Region "Imports"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

#End Region

Namespace RecordOperations.Constituency

    '''<summary>
    ''' This deletion handles only the basic deletion rules for a constituency (currently none).
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituencyDelete (Execute)")>
    <System.ComponentModel.Designer(GetType(RecordOperationDesigner))>
    Public NotInheritable Class ConstituencyDeleteOperation : Inherits RecordOperation

#Region "Overrides"

        ''' <summary>
        ''' Only reads RecordId in this context and forwards it; no ID check happens here, so an
        ''' empty or unknown ID is handled entirely by ConstituencyDelete.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider)

            Dim id As String = Me.RecordId.Get(context)

            Catalog.WebApiClient.RecordOperations.Constituency.ConstituencyDelete.ExecuteOperation(provider, id)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituency: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This deletion handles only the basic deletion rules for a constituency (currently none)."
            End Get
        End Property

        ''' <summary>
        ''' Shared rather than per-instance, so all ConstituencyDeleteOperation activities return
        ''' one operation ID.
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
