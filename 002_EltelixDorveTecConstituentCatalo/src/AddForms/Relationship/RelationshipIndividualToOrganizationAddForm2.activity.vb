' Declares separate save and load activities for the RelationshipIndividualToOrganizationAddForm2
' form, and both are typed on RelationshipIndividualToOrganizationAddForm2Data. Neither activity
' exposes field arguments or copies values onto the form data. The load activity fetches form data
' through the web API client, and the save activity adds only catalog strings to AddFormSave. Both
' report the same spec name, description, record type and context record type, so they describe
' one spec.
Imports System.Activities
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship
	''' <summary>
	''' Has no overrides besides the catalog strings, so all saving behavior comes from
	''' AddFormSave(Of RelationshipIndividualToOrganizationAddForm2Data).
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToOrganizationAddForm2 (Save)"), _
	 System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
	Public NotInheritable Class RelationshipIndividualToOrganizationAddForm2Save
		Inherits AddFormSave(Of RelationshipIndividualToOrganizationAddForm2Data)


#Region "Catalog Specification informaion"
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Relationship Individual to Organization Add Form 2"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to add an individual to organization relationship record."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Relationship"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
#End Region

	End Class

	''' <summary>
	''' Its only override besides the catalog strings is the data load, and those strings match the
	''' save activity's exactly.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipIndividualToOrganizationAddForm2 (Load)"), _
		System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
	Public NotInheritable Class RelationshipIndividualToOrganizationAddForm2Load
		Inherits AddFormLoad(Of RelationshipIndividualToOrganizationAddForm2Data)


		''' <summary>
		''' Hands the provider and context record id to the client's LoadData and returns the result
		''' as is. Global. anchors the name at the root namespace, so it cannot resolve relative to
		''' the enclosing AddForms.Relationship namespace.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipIndividualToOrganizationAddForm2Data
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToOrganizationAddForm2.LoadData(provider, contextRecordId)
		End Function

#Region "Catalog Specification informaion"
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Relationship Individual to Organization Add Form 2"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to add an individual to organization relationship record."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Relationship"
			End Get
		End Property
		''' <summary>
		''' Reports Constituent as the context record type, as the save activity does.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
#End Region
	End Class

End Namespace
