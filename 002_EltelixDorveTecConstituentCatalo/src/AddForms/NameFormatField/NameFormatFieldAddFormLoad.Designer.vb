Option Strict On
Option Explicit On
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.NameFormatField
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "NameFormatFieldAddForm (Load)")> _
<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.AddFormLoadDesigner))> _
Public NotInheritable Class NameFormatFieldAddFormLoad
	Inherits Workflow.CatalogActivities.AddFormLoad(Of WebApiClient.AddForms.NameFormatField.NameFormatFieldAddFormData)

	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.NameFormatField.NameFormatFieldAddFormData

		Dim val As WebApiClient.AddForms.NameFormatField.NameFormatFieldAddFormData = WebApiClient.AddForms.NameFormatField.NameFormatFieldAddForm.LoadData(provider)
		Return val

	End Function

	Public Overrides ReadOnly Property CatalogSpecName As System.String
		Get
			Return "Name Format Field Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As System.String
		Get
			Return "Used for adding a new Name Format Field"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As System.String
		Get
			Return "Name Format Field"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As System.String
		Get
			Return ""
		End Get
	End Property

End Class
End Namespace
