' Workflow activity for saving individual-to-group relationship form data. The whole save step
' comes from the EditFormSave base, and this class only fixes the form data type and the catalog
' labels.
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.Common
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>  _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>  _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToGroupEditForm (Save)")>  _
	Public NotInheritable Class RelationshipIndividualToGroupEditFormSave
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToGroupEditFormData)
		
		''' <summary>
		''' These strings repeat the Load activity's strings exactly, so changing one without the
		''' other makes the two catalog entries disagree.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Relationship Individual to Group Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used for editing an individual to constituent group relationship record."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Relationship"
			End Get
		End Property
	End Class
	
End Namespace
