Option Strict On
Option Explicit On
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Phone
<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.AddFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentDataReviewPhoneAddDataForm (Load)")> _
Public NotInheritable Class ConstituentDataReviewPhoneAddDataFormLoad
	Inherits Workflow.CatalogActivities.AddFormLoad(Of WebApiClient.AddForms.Phone.ConstituentDataReviewPhoneAddDataFormData)

	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.Phone.ConstituentDataReviewPhoneAddDataFormData

		Dim val As WebApiClient.AddForms.Phone.ConstituentDataReviewPhoneAddDataFormData = WebApiClient.AddForms.Phone.ConstituentDataReviewPhoneAddDataForm.LoadData(provider, contextRecordId)
		Return val

	End Function

	Public Overrides ReadOnly Property CatalogSpecName As System.String
		Get
			Return "Constituent Data Review Phone Add Data Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As System.String
		Get
			Return "Add back a deleted phone number record, using data from an audit record."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As System.String
		Get
			Return "Phone"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As System.String
		Get
			Return "Phone Audit"
		End Get
	End Property

End Class
End Namespace
