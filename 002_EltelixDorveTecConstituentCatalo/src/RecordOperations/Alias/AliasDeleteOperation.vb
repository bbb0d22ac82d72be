' Workflow activity for deleting an alias. It reads the record ID from the context and passes it
' with the provider to the WebApiClient AliasDelete operation; the remaining overrides supply
' catalog metadata.
#Region "Imports"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

#End Region

Namespace RecordOperations.Alias

    '''<summary>
    ''' Executes the rules that govern deleting a Alias.
    '''</summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "AliasDelete (Execute)")>
    <System.ComponentModel.Designer(GetType(RecordOperationDesigner))>
    Public NotInheritable Class AliasDeleteOperation : Inherits RecordOperation

#Region "Overrides"

        ''' <summary>
        ''' The ID is forwarded exactly as resolved from the context, so AliasDelete alone decides
        ''' how an empty or unknown ID is handled.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider)

            Dim id As String = Me.RecordId.Get(context)

            ' Alias is a reserved word in Visual Basic, so the namespace segment has to be escaped
            ' in brackets to be used as a name.
            Catalog.WebApiClient.RecordOperations.[Alias].AliasDelete.ExecuteOperation(provider, id)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Alias: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This deletion handles only the basic deletion rules for an alias."
            End Get
        End Property

        ''' <summary>
        ''' Shared across all instances; RecordOperationId reads it without changing it.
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
