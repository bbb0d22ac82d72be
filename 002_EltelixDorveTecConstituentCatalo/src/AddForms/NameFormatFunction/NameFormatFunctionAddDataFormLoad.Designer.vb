Option Strict On
Option Explicit On
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.NameFormatFunction
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "NameFormatFunctionAddDataForm (Load)")> _
<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.AddFormLoadDesigner))> _
Public NotInheritable Class NameFormatFunctionAddDataFormLoad
	Inherits Workflow.CatalogActivities.AddFormLoad(Of WebApiClient.AddForms.NameFormatFunction.NameFormatFunctionAddDataFormData)

	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.NameFormatFunction.NameFormatFunctionAddDataFormData

		Dim val As WebApiClient.AddForms.NameFormatFunction.NameFormatFunctionAddDataFormData = WebApiClient.AddForms.NameFormatFunction.NameFormatFunctionAddDataForm.LoadData(provider)
		Return val

	End Function

	Public Overrides ReadOnly Property CatalogSpecName As System.String
		Get
			Return "Name Format Function Add Data Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As System.String
		Get
			Return "This form is used to add user defined name formats"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As System.String
		Get
			Return "Name Format Function"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As System.String
		Get
			Return ""
		End Get
	End Property

End Class
End Namespace
