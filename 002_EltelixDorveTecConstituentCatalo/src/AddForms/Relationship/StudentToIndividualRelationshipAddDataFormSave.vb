' Defines a save workflow activity for the student-to-individual relationship add form. It
' overrides only the four catalog spec properties. It declares no arguments and no load or
' assignment step of its own.
Imports System.ComponentModel

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship
	<Designer(GetType(AddFormSaveDesigner))>
	<Global.System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "StudentToIndividualRelationshipAddDataForm (Save)")>
	Public NotInheritable Class StudentToIndividualRelationshipAddDataFormSave
	Inherits AddFormSave(Of StudentToIndividualRelationshipAddDataFormData)
		''' <summary>
		''' These strings match the Load and main activities exactly, so all of them share the same
		''' catalog name.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Student To Individual Relationship Add Data Form"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add a individual/faculty relationship to a student."
			End Get
		End Property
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
