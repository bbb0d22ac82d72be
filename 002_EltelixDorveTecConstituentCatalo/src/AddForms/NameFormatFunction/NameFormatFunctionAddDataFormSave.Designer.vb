Option Strict On
Option Explicit On

Namespace AddForms.NameFormatFunction
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "NameFormatFunctionAddDataForm (Save)")> _
<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.AddFormSaveDesigner))> _
Public NotInheritable Class NameFormatFunctionAddDataFormSave
	Inherits Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.NameFormatFunction.NameFormatFunctionAddDataFormData)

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
