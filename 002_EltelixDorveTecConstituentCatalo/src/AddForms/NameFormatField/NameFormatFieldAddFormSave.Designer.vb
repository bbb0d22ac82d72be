Option Strict On
Option Explicit On

Namespace AddForms.NameFormatField
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "NameFormatFieldAddForm (Save)")> _
<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.AddFormSaveDesigner))> _
Public NotInheritable Class NameFormatFieldAddFormSave
	Inherits Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.NameFormatField.NameFormatFieldAddFormData)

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
