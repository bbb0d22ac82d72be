' Provides the load half of the email address data review form as a workflow activity. It fetches
' form data for a record through the web service client and reports catalog details, but declares
' no input arguments for writing values back.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Address
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentDataReviewEmailAddressEditDataForm (Load)"), System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
	Public NotInheritable Class ConstituentDataReviewEmailAddressEditDataFormLoad
		Inherits EditFormLoad(Of ConstituentDataReviewEmailAddressEditDataFormData)

		''' <summary>
		''' Passes provider and recordId straight to the client's static LoadData and returns its
		''' result unchanged; the fully qualified name ties the call to the web API client type.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentDataReviewEmailAddressEditDataFormData
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentDataReviewEmailAddressEditDataForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' Matches the Save activity's name, description and record type word for word; keep the
		''' two in step when editing.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Data Review Email Address Edit Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edit an email address, loading in data from an audit record."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Address"
			End Get
		End Property
	End Class
End Namespace
