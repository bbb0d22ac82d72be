' Wraps the email address add form's data load as a workflow activity. ExecuteDataFormLoad hands
' the service provider and context record id to the web API client's LoadData and returns the
' EmailAddressAddFormData it yields. The read-only properties describe the form for the catalog
' and name a constituent as the context record.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress

Namespace AddForms.EmailAddress
	<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.AddFormLoadDesigner)), CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "EmailAddressAddForm (Load)")>
	Public NotInheritable Class EmailAddressAddFormLoad
		Inherits Workflow.CatalogActivities.AddFormLoad(Of EmailAddressAddFormData)

		''' <summary>
		''' The context record id is passed through unchanged, and no check is made here for an
		''' empty or unknown id, so any such handling rests with LoadData.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As EmailAddressAddFormData
			Dim sp As EmailAddressAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress.EmailAddressAddForm.LoadData(provider, contextRecordId)
			Return sp
		End Function
		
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
