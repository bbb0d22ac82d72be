' Workflow activity for the save step of the constituent interaction attribute edit form. It
' declares no save logic of its own. Everything beyond the three catalog strings comes from
' EditFormSave, with ConstituentInteractionAttributeEditDataFormData as its form data type.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionAttribute

Namespace EditForms.ConstituentInteractionAttribute
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Designer(GetType(EditFormSaveDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionAttributeEditDataForm (Save)")> _
	Public NotInheritable Class ConstituentInteractionAttributeEditDataFormSave
		Inherits EditFormSave(Of ConstituentInteractionAttributeEditDataFormData)
		
		''' <summary>
		''' Uses the same strings as the Load activity; changing one without the other leaves the
		''' two activities describing differently named forms.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Interaction Attribute Edit Data Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Data form for editing a constituent interaction attribute."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Interaction Attribute"
			End Get
		End Property
	End Class
End Namespace
