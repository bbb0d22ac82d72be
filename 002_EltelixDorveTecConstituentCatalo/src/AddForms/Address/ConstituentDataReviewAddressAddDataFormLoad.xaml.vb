' Loads the form data used to add back a deleted address from an audit record, acting as a
' workflow activity. It exposes no input arguments and only loads data. The actual fetch is
' delegated to the web API client's ConstituentDataReviewAddressAddDataForm.LoadData. The
' CatalogSpec properties match those of the companion save activity so both describe the same
' form.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address

Namespace AddForms.Address
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))>
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentDataReviewAddressAddDataForm (Load)")>
Public NotInheritable Class ConstituentDataReviewAddressAddDataFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address.ConstituentDataReviewAddressAddDataFormData)

    ''' <summary>
    ''' The Global prefix makes the client type resolve from the root namespace. This avoids
    ''' confusion with the AddForms.Address namespace declared in this file. The context record ID
    ''' identifies an Address Audit record and is passed to LoadData unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentDataReviewAddressAddDataFormData
        'use the saved web client.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address.ConstituentDataReviewAddressAddDataForm.LoadData(provider, contextRecordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Data Review Address Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Add back a deleted address record, using data from an audit record."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Address"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Address Audit"
        End Get
    End Property
End Class
End Namespace
