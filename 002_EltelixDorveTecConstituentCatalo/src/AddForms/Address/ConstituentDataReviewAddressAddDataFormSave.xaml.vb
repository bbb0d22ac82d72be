' Provides the save half of the constituent data review address add form. It overrides only the
' four CatalogSpec properties, so loading, assignment and saving all come from the AddFormSave
' base class.
Namespace AddForms.Address
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))>
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewAddressAddDataForm (Save)")>
Public NotInheritable Class ConstituentDataReviewAddressAddDataFormSave
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address.ConstituentDataReviewAddressAddDataFormData)

    ''' <summary>
    ''' These strings match the load activity's values word for word. If they are edited here, they
    ''' should be edited there too so both activities describe the same form spec.
    ''' </summary>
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
