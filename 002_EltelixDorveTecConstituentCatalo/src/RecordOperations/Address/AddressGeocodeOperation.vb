' Wraps the WebApiClient AddressGeocode operation as a workflow activity. It takes the address
' record ID from the workflow context and hands it, with the provider, to that operation, which
' does the geocode work; the overridden properties identify the activity in the catalog.
#Region "Imports"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

#End Region

Namespace RecordOperations.Address

    '''<summary>
    ''' This record operation is used to handle the rules of geocoding an address
    ''' involves retrieving the geocode from the mapping service and saving it to the address.
    '''</summary>
    <System.ComponentModel.Designer(GetType(RecordOperationDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "AddressGeocode (Execute)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class AddressGeocodeOperation : Inherits RecordOperation

#Region "Overrides"

        ''' <summary>
        ''' Does nothing beyond resolving RecordId in this context and forwarding it; no geocode
        ''' data is read or written in this class, and any failure comes from
        ''' AddressGeocode.ExecuteOperation.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider)

            Dim id As String = Me.RecordId.Get(context)

            Catalog.WebApiClient.RecordOperations.Address.AddressGeocode.ExecuteOperation(provider, id)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Address: Geocode"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This record operation retrieves the geocode for an address from the mapping service and saves it to the address."
            End Get
        End Property

        ''' <summary>
        ''' Declared Shared, so the ID returned by RecordOperationId is common to every
        ''' AddressGeocodeOperation instance.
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
