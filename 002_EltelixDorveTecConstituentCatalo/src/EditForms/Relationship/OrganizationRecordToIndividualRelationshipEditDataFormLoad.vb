' Workflow activity that loads the edit-form data for one organization-to-individual relationship
' record. Its only logic is the ExecuteDataFormLoad override, which passes the web service
' provider and record id straight to the web API client's LoadData and returns the result
' unchanged. The three catalog spec properties supply fixed descriptive strings.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "OrganizationRecordToIndividualRelationshipEditDataForm (Load)")> _
	Public NotInheritable Class OrganizationRecordToIndividualRelationshipEditDataFormLoad
		Inherits EditFormLoad(Of OrganizationRecordToIndividualRelationshipEditDataFormData)

		''' <summary>
		''' No check is made on recordId here, so an empty or unknown id goes to LoadData as given.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext,
			provider As DorveTecWebServiceProvider, recordId As String) As OrganizationRecordToIndividualRelationshipEditDataFormData

			' The Global. prefix makes the name resolve from the root namespace, so it cannot be
			' matched inside this project's own EditForms.Relationship namespace.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.OrganizationRecordToIndividualRelationshipEditDataForm.LoadData(provider, recordId)

		End Function

		''' <summary>
		''' The same text is returned by the Save activity's CatalogSpecName.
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
