' Defines a workflow activity that loads the current values of an individual-to-organization
' relationship edit form, given a record ID. The base activity calls ExecuteDataFormLoad, which
' hands the provider and record ID to the matching web API client form and returns its data. Three
' read-only properties supply fixed catalog text: the name, description and record type.
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace EditForms.Relationship
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipIndividualToOrganizationEditForm3 (Load)")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
	Public NotInheritable Class RelationshipIndividualToOrganizationEditForm3Load 

		Inherits EditFormLoad(Of RelationshipIndividualToOrganizationEditForm3Data)

		''' <summary>
		''' The workflow context is not used. Both the fetch and any failure come from the client's
		''' LoadData call, and its result is returned unchanged.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As RelationshipIndividualToOrganizationEditForm3Data
			Dim formData As RelationshipIndividualToOrganizationEditForm3Data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToOrganizationEditForm3.LoadData(provider, recordId)
			Return formData
		End Function

		''' <summary>
		''' These strings are identical to those in the companion Save activity. Changing one
		''' without the other would make the Load and Save entries for the same form disagree.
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
