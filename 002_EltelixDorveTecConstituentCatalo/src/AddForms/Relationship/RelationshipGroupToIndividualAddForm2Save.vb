' Defines the save-step activity for the second group-to-individual relationship add form, typed
' to RelationshipGroupToIndividualAddForm2Data. It overrides nothing but the four catalog
' properties, so its behaviour comes entirely from AddFormSave. Its catalog strings match those of
' the load activity for the same form.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

	''' <summary>This form is used to add a constituent group to individual relationship record.</summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipGroupToIndividualAddForm2 (Save)")> _
	<System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
	Public NotInheritable Class RelationshipGroupToIndividualAddForm2Save
		Inherits AddFormSave(Of RelationshipGroupToIndividualAddForm2Data)


		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Relationship Group to Individual Add Form 2"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add a constituent group to individual relationship record."
			End Get
		End Property

		''' <summary>
		''' Record type Relationship with context type Constituent, as in the other activities here.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Relationship"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class

End Namespace
