Option Strict On
Option Explicit On

Namespace AddForms.Phone
<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.AddFormSaveDesigner))> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewPhoneAddDataForm (Save)")> _
Public NotInheritable Class ConstituentDataReviewPhoneAddDataFormSave
	Inherits Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Phone.ConstituentDataReviewPhoneAddDataFormData)

#Region " Inputs/Outputs "

#End Region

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
