' Declares the save activity for the email address add form. It overrides only the four catalog
' metadata properties, so its save behaviour is whatever AddFormSave(Of EmailAddressAddFormData)
' provides.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress

Namespace AddForms.EmailAddress
	<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.AddFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EmailAddressAddForm (Save)")>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class EmailAddressAddFormSave
		Inherits Workflow.CatalogActivities.AddFormSave(Of EmailAddressAddFormData)

		''' <summary>
		''' These strings match the Load activity's values word for word, so both activities report
		''' the same spec, description, record type and constituent context.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Email Address Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add email addresses."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Email Address"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property

	End Class
End Namespace
