' Workflow activity for saving the same relationship edit form. It derives from EditFormSave,
' typed on the data class that the Load activity returns. It adds no save logic of its own, only
' the three catalog spec strings.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationRecordToIndividualRelationshipEditDataForm (Save)")> _
	Public NotInheritable Class OrganizationRecordToIndividualRelationshipEditDataFormSave
		Inherits EditFormSave(Of OrganizationRecordToIndividualRelationshipEditDataFormData)

		''' <summary>
		''' The name, description and record type all repeat the Load activity's strings exactly.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Organization Record To Individual Relationship Edit Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to edit an organization relationship to an individual/faculty."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Relationship"
			End Get
		End Property

	End Class

End Namespace
