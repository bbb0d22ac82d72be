' Workflow activity that only loads PhoneEditForm2Data for a record ID through the web API client,
' with no input arguments to modify fields. Other activities, such as PhoneEditForm2AssignValues,
' can then work on the loaded data.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Phone

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PhoneEditForm2 (Load)")> _
	<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
	Public NotInheritable Class PhoneEditForm2Load
		Inherits EditFormLoad(Of PhoneEditForm2Data)

		''' <summary>
		''' Global qualification keeps PhoneEditForm2 from resolving to the activity class of that
		''' name in this same namespace.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PhoneEditForm2Data
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone.PhoneEditForm2.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' Same spec name as PhoneEditForm2 and PhoneEditForm2Save.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Phone Edit Form 2"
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
