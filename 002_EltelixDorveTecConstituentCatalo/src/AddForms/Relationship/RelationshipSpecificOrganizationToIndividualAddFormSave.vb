' Workflow activity that performs only the save step of the specific organization-to-individual
' relationship add form, declared over the same form data class as the Load activity. It declares
' no inputs and overrides nothing but the four CatalogSpec strings, so all of its saving behavior
' comes from the AddFormSave base class.
Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace AddForms.Relationship
	
	''' <summary>
	''' This form is used to add an organization to individual relationship record for a specific organization and individual.
	''' </summary>
	<Designer(GetType(AddFormSaveDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipSpecificOrganizationToIndividualAddForm (Save)")> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipSpecificOrganizationToIndividualAddFormSave
        Inherits AddFormSave(Of DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipSpecificOrganizationToIndividualAddFormData)
		
		''' <summary>
		''' These name, description and record-type strings match the Load activity's values word
		''' for word.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As System.String
			Get
				Return "Relationship Specific Organization to Individual Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As System.String
			Get
				Return "This form is used to add an organization to individual relationship record for a specific organization and individual."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType As System.String
			Get
				Return "Relationship"
			End Get
		End Property
        
        ''' <summary>
        ''' Like the Load activity, it reports Organization With Constituent as its context record
        ''' type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As System.String
            Get
                Return "Organization With Constituent"
            End Get
        End Property
        
    End Class
	
End Namespace
