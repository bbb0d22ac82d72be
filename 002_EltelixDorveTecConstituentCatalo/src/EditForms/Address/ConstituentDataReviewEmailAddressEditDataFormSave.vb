' Provides the save half of the email address data review form as a workflow activity, typed on
' the same form data class as the Load activity. It declares no arguments and overrides only the
' three catalog properties, so all of its saving behaviour comes from EditFormSave.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Address
	''' <summary>
	''' Unlike the Load activity, it uses the save toolbox icon and EditFormSaveDesigner, and its
	''' label carries a (Save) suffix.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewEmailAddressEditDataForm (Save)"), System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
	Public NotInheritable Class ConstituentDataReviewEmailAddressEditDataFormSave
		Inherits EditFormSave(Of ConstituentDataReviewEmailAddressEditDataFormData)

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
