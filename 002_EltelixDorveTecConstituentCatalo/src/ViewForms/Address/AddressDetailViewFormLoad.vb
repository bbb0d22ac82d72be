' A workflow activity that loads the address detail view form for one record and returns its
' AddressDetailViewFormData. ExecuteDataFormLoad forwards the provider and record ID to
' AddressDetailViewForm.LoadData, and the three catalog properties return constant text.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.Address
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ViewFormLoadDesigner)), Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "AddressDetailViewForm (Load)")> _
Public NotInheritable Class AddressDetailViewFormLoad
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressDetailViewFormData)

    ''' <summary>
    ''' The context parameter goes unused. LoadData's result, including Nothing, is returned without
    ''' any check, and its exceptions pass through uncaught.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressDetailViewFormData

        Dim data As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressDetailViewFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressDetailViewForm.LoadData(provider, recordId)
        Return data
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Address Detail View Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is used for viewing detailed address information."
        End Get
    End Property

    ''' <summary>
    ''' Always "Address"; this value does not depend on the record loaded.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Address"
        End Get
    End Property

End Class
End Namespace
