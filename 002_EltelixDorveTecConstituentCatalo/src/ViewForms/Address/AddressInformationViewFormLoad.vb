' A workflow activity that loads basic address information for one record through the web API. The
' ExecuteDataFormLoad override on ViewFormLoad, typed to AddressInformationViewFormData, passes
' the provider and record ID to AddressInformationViewForm.LoadData and returns what comes back.
' The catalog properties are constants.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.Address
<global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "AddressInformationViewForm (Load)"), global.System.ComponentModel.Designer(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.ViewFormLoadDesigner)), CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class AddressInformationViewFormLoad
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressInformationViewFormData)

    ''' <summary>
    ''' Only provider and recordId are used. No validation of the record ID happens here, so an
    ''' empty or unknown ID goes to LoadData as is, and any error it raises goes to the caller.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressInformationViewFormData

        Dim data As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressInformationViewFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressInformationViewForm.LoadData(provider, recordId)
        Return data
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Address Information View Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is used for viewing basic address information."
        End Get
    End Property

    ''' <summary>
    ''' Fixed record type "Address".
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Address"
        End Get
    End Property

End Class
End Namespace
