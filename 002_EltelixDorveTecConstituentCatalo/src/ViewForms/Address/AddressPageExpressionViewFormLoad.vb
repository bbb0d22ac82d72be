' A workflow activity that loads the address page expression view form for one record.
' ExecuteDataFormLoad, overriding ViewFormLoad typed to AddressPageExpressionViewFormData, passes
' the provider and record ID straight to AddressPageExpressionViewForm.LoadData and returns its
' object. The catalog name, description and record type come back as constants.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.Address
<global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "AddressPageExpressionViewForm (Load)"), global.System.ComponentModel.Designer(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.ViewFormLoadDesigner)), CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class AddressPageExpressionViewFormLoad
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressPageExpressionViewFormData)

    ''' <summary>
    ''' Context is unused; the record ID from the base is forwarded untouched. Whatever LoadData
    ''' returns, or throws, reaches the caller with no handling here.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressPageExpressionViewFormData

        Dim data As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressPageExpressionViewFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address.AddressPageExpressionViewForm.LoadData(provider, recordId)
        Return data
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Address Page Expression View Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is used by the Address Page for input into properties defined as expressions."
        End Get
    End Property

    ''' <summary>
    ''' Record type "Address", matching the other address view form loaders in this folder.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Address"
        End Get
    End Property

End Class
End Namespace
