' Save-step workflow activity for the constituent attribute add form. Its code only supplies the
' catalog name, description and record types, which repeat the strings returned by
' ConstituentAttributeAddFormLoad.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAttribute
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel

Namespace AddForms.ConstituentAttribute
	''' <summary>
	''' Declares no workflow arguments of its own; the form data type comes from the generic
	''' parameter passed to AddFormSave.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAttributeAddForm (Save)"), Designer(GetType(AddFormSaveDesigner))> _
	Public NotInheritable Class ConstituentAttributeAddFormSave
		Inherits AddFormSave(Of ConstituentAttributeAddFormData)
	
		Public Overrides ReadOnly property CatalogSpecName() As String
			Get
				return "Constituent Attribute Add Form"
			End Get
		End Property

		Public Overrides ReadOnly property CatalogSpecDescription() As String
			Get
				return "Adds an attribute to a constituent record."
			End Get
		End Property

		Public Overrides ReadOnly property CatalogSpecRecordType() As String
			Get
				return "Constituent Attribute"
			End Get
		End Property

		Public Overrides ReadOnly property CatalogSpecContextRecordType() As String
			Get
				return "Constituent"
			End Get
		End Property
	End Class
End Namespace
