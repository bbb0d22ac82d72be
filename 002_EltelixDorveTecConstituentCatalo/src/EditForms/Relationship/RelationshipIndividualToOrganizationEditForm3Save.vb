' Defines the Save counterpart of the relationship edit form activity. All the save logic is
' inherited from EditFormSave, bound to the same form data type that the Load activity returns.
' This class only supplies the catalog name, description and record type text.
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace EditForms.Relationship
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToOrganizationEditForm3 (Save)")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
	Public NotInheritable Class RelationshipIndividualToOrganizationEditForm3Save 

		Inherits EditFormSave(Of RelationshipIndividualToOrganizationEditForm3Data)

		''' <summary>
		''' No save method is overridden here, so submission behaviour comes from the base class
		''' alone. These three strings match the Load activity's strings and must be kept in step
		''' with them.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Relationship Individual to Organization Edit Form 3"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used for editing an individual to organization relationship record."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Relationship"
			End Get
		End Property
	End Class
End Namespace
