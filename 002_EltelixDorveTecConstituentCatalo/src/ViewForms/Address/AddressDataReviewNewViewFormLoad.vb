' A workflow activity that fetches the address data review "new" view form for a single record.
' Its ExecuteDataFormLoad override on ViewFormLoad, typed to AddressDataReviewNewViewFormData,
' hands the provider and record ID to AddressDataReviewNewViewForm.LoadData and returns the
' result. Name, description and record type are fixed strings.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.Address
<global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "AddressDataReviewNewViewForm (Load)"), global.System.ComponentModel.Designer(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.ViewFormLoadDesigner)), CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class AddressDataReviewNewViewFormLoad
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressDataReviewNewViewFormData)

    ''' <summary>
    ''' No argument or context value is read, so the record ID alone decides what loads. A failure
    ''' inside LoadData is not caught and propagates.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressDataReviewNewViewFormData

        Dim data As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressDataReviewNewViewFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressDataReviewNewViewForm.LoadData(provider, recordId)
        Return data
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Address Data Review New View Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Displays values added for an address"
        End Get
    End Property

    ''' <summary>
    ''' Record type "Address", as in the other address view form loaders.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Address"
        End Get
    End Property


End Class
End Namespace
