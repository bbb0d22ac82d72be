Imports System
Imports System.Activities

Namespace AddForms.Constituent

'''<summary>
'''This dataform template is as used to add individuals with only basic individual information.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "IndividualSimplifiedAddDataForm (Load)")>  _
<System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))>  _
Public NotInheritable Class IndividualSimplifiedAddDataFormLoad
	Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualSimplifiedAddDataFormData)
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualSimplifiedAddDataFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualSimplifiedAddDataForm.LoadData(provider)
    End Function
	Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Individual Simplified Add Data Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is as used to add individuals with only basic individual information."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Constituent"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
End Class

End Namespace
