' Workflow activity that just loads PhoneEditFormData for a record ID through the web API client's
' PhoneEditForm class. It takes no field arguments, so any changes come from a separate activity
' such as PhoneEditFormAssignValues.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Phone

	<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PhoneEditForm (Load)")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	Public NotInheritable Class PhoneEditFormLoad
		Inherits EditFormLoad(Of PhoneEditFormData)

		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PhoneEditFormData
			' A bare PhoneEditForm here would mean the activity class in this namespace, so the
			' full Global path is required.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone.PhoneEditForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' Matches the name reported by PhoneEditForm and PhoneEditFormSave.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Phone Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to edit phone records."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Phone"
			End Get
		End Property
	End Class

End Namespace
