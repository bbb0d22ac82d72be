' Wraps the WebApiClient AddressDelete operation as a workflow activity. At run time it reads the
' record ID from the context and forwards it, with the web service provider, to that operation;
' the overridden properties supply its catalog name, description and operation ID.
#Region "Imports"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

#End Region

Namespace RecordOperations.Address

    '''<summary>
    ''' Executes the rules that govern the deletion of a Address.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(RecordOperationDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "AddressDelete (Execute)")>
    Public NotInheritable Class AddressDeleteOperation : Inherits RecordOperation

#Region "Overrides"

        ''' <summary>
        ''' RecordId comes from the RecordOperation base and is evaluated against this context; the
        ''' value is passed on unchecked, so any empty or invalid ID is dealt with by AddressDelete.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider)

            Dim id As String = Me.RecordId.Get(context)

            Catalog.WebApiClient.RecordOperations.Address.AddressDelete.ExecuteOperation(provider, id)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Address: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This deletion handles only the basic deletion rules for an address (currently none)."
            End Get
        End Property

        ''' <summary>
        ''' Shared, so every instance of this activity reports one operation ID.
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
