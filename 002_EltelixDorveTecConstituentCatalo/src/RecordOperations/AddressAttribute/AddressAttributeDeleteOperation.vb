' Workflow activity that deletes an address attribute through the WebApiClient
' AddressAttributeDelete operation. It resolves the record ID from the workflow context and
' forwards it with the provider, while the overridden properties give the catalog name,
' description and operation ID.
#Region "Imports"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

#End Region

Namespace RecordOperations.AddressAttribute

    '''<summary>
    ''' Executes the rules that govern deleting a address attribute.
    '''</summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "AddressAttributeDelete (Execute)")>
    <System.ComponentModel.Designer(GetType(RecordOperationDesigner))>
    Public NotInheritable Class AddressAttributeDeleteOperation : Inherits RecordOperation

#Region "Overrides"

        ''' <summary>
        ''' Passes the context-resolved RecordId straight to AddressAttributeDelete with no checks
        ''' of its own, so validation of the ID and any delete rules are left to that call.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider)

            Dim id As String = Me.RecordId.Get(context)

            Catalog.WebApiClient.RecordOperations.AddressAttribute.AddressAttributeDelete.ExecuteOperation(provider, id)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Address Attribute: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Removes an address attribute from the system."
            End Get
        End Property

        ''' <summary>
        ''' Shared field, so RecordOperationId returns the same value for every instance of this
        ''' class.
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
