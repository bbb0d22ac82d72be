Namespace EditForms.ConstituentBatchRow
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchPrimaryBusinessAddressValidationEditDataForm (Save)"), _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
 Public NotInheritable Class ConstituentBatchPrimaryBusinessAddressValidationEditDataFormSave
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData)

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Constituent Batch Primary Business Address Validation Edit Data Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Used to retrieve and save data when validating the primary business addresses."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Batch Row"
        End Get
    End Property
End Class
End Namespace
