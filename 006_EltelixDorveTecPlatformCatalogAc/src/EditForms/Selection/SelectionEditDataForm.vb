' Workflow activities for editing a selection record: a Save activity that adds only catalog
' metadata over EditFormSave, and a Load activity that fetches SelectionEditDataFormData by record
' id through the web API client. No Assign Values or combined activity is declared here, so these
' activities write no workflow argument values onto the form data.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Selection

Namespace EditForms.Selection

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SelectionEditDataForm (Save)"), _
	Designer(GetType(EditFormSaveDesigner)), _
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0") _
	> Public NotInheritable Class SelectionEditDataFormSave
		Inherits EditFormSave(Of SelectionEditDataFormData)

		''' <summary>
		''' These catalog metadata strings match those returned by the Load activity below.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Selection Edit Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This edit form is used to edit the specified selection."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Selection"
			End Get
		End Property
	End Class

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "SelectionEditDataForm (Load)"), _
	Designer(GetType(EditFormLoadDesigner)), _
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0") _
	> Public NotInheritable Class SelectionEditDataFormLoad
		Inherits EditFormLoad(Of SelectionEditDataFormData)

		''' <summary>
		''' Fully qualified call to the client's static LoadData, passing the provider and record id
		''' unchanged and returning the result as it is. A failure in that call propagates out of
		''' the activity, since nothing here catches it.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As SelectionEditDataFormData
			Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Selection.SelectionEditDataForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Selection Edit Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This edit form is used to edit the specified selection."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Selection"
			End Get
		End Property
	End Class
End Namespace
