' Workflow activity that performs only the load step of the specific organization-to-individual
' relationship add form. It takes no inputs of its own. ExecuteDataFormLoad hands the web service
' provider and the context record ID to the client form's shared LoadData and returns the
' resulting form data. The Save activity in this folder is declared over the same form data type.
' The CatalogSpec properties return fixed metadata strings.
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
    <Designer(GetType(AddFormLoadDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipSpecificOrganizationToIndividualAddForm (Load)")> _
    <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	Public NotInheritable Class RelationshipSpecificOrganizationToIndividualAddFormLoad
        Inherits AddFormLoad(Of DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipSpecificOrganizationToIndividualAddFormData)
		
        ''' <summary>
        ''' No argument checking happens here: provider and contextRecordId reach LoadData exactly
        ''' as the caller supplied them, and the returned object is passed straight back.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As System.String) As DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipSpecificOrganizationToIndividualAddFormData
            Return DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipSpecificOrganizationToIndividualAddForm.LoadData(provider, contextRecordId)
		End Function
		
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
        ''' The context type is Organization With Constituent, not the plain Constituent that the
        ''' organization-to-organization form reports.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As System.String
            Get
                Return "Organization With Constituent"
            End Get
        End Property

    End Class
	
End Namespace
