Namespace EditForms.ConstituentBatchRow
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentBatchPrimaryBusinessAddressValidationEditDataForm (Load)"), _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
 Public NotInheritable Class ConstituentBatchPrimaryBusinessAddressValidationEditDataFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData)
        
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData
            Dim fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchPrimaryBusinessAddressValidationEditDataForm.LoadData(provider, recordId)
            Return fd
        End Function
        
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
