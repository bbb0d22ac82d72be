' A workflow activity that loads the address batch address view form for one record through the
' web API and returns its data object. ExecuteDataFormLoad, an override on ViewFormLoad typed to
' AddressBatchAddressViewFormData, passes the provider and record ID straight to
' AddressBatchAddressViewForm.LoadData. The other overrides give fixed catalog values.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.Address
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ViewFormLoadDesigner)), Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "AddressBatchAddressViewForm (Load)")> _
Public NotInheritable Class AddressBatchAddressViewFormLoad
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressBatchAddressViewFormData)

    ''' <summary>
    ''' The activity context is not read; the record ID from the base is the only input. Any
    ''' exception or Nothing from LoadData reaches the caller unchanged, since nothing here catches
    ''' or checks it.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressBatchAddressViewFormData

        Dim data As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressBatchAddressViewFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressBatchAddressViewForm.LoadData(provider, recordId)
        Return data
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Address Batch Address View Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform is used to view an address in batches that allow updating a constituent's address."
        End Get
    End Property

    ''' <summary>
    ''' Returns the fixed record type "Address".
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Address"
        End Get
    End Property


End Class
End Namespace
