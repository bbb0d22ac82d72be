' Workflow activity that removes a constituent alternate lookup ID record. Its run-time step
' resolves the record ID from the workflow context and forwards it with the provider to the
' WebApiClient AlternateLookupIdDelete operation; the overridden properties provide the catalog
' name, description and operation ID.
#Region "Imports"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

#End Region

Namespace RecordOperations.AlternateLookupID

    '''<summary>
    ''' This record operation deletes the specified constituent alternate lookup ID record.
    '''</summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "AlternateLookupIdDelete (Execute)")>
    <System.ComponentModel.Designer(GetType(RecordOperationDesigner))>
    Public NotInheritable Class AlternateLookupIdDeleteOperation : Inherits RecordOperation

#Region "Overrides"

        ''' <summary>
        ''' Does no work of its own beyond resolving RecordId in this context; the resulting string
        ''' goes unchanged to AlternateLookupIdDelete, where any delete rules are carried out.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider)

            Dim id As String = Me.RecordId.Get(context)

            Catalog.WebApiClient.RecordOperations.AlternateLookupID.AlternateLookupIdDelete.ExecuteOperation(provider, id)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Alternate Lookup ID: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This record operation deletes the specified constituent alternate lookup ID record."
            End Get
        End Property

        ''' <summary>
        ''' Shared by every instance of this activity, so all of them report one operation ID.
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
