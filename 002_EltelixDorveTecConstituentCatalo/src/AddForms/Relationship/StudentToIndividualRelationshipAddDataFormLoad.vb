' Defines a load-only workflow activity for the student-to-individual relationship add form. It
' fetches form data for a context record through the web API client. It declares no input
' arguments and does no overlay of field values. Its load call and catalog spec strings are
' identical to the main form activity's.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship
	<Global.System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
	<Designer(GetType(AddFormLoadDesigner))>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "StudentToIndividualRelationshipAddDataForm (Load)")>
	Public NotInheritable Class StudentToIndividualRelationshipAddDataFormLoad
	Inherits AddFormLoad(Of StudentToIndividualRelationshipAddDataFormData)

		''' <summary>
		''' Makes the same LoadData call with the same provider and contextRecordId as the main form
		''' activity, so both return data built the same way for a given record.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As StudentToIndividualRelationshipAddDataFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.StudentToIndividualRelationshipAddDataForm.LoadData(provider, contextRecordId)
		End Function
		''' <summary>
		''' Keep this text in step with the main, AssignValues and Save activities, which repeat it
		''' exactly.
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
