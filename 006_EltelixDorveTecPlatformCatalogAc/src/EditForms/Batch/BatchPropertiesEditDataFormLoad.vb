' Loads BatchPropertiesEditDataFormData for one batch record as its own workflow step. The
' EditFormLoad base supplies the provider and record ID, and ExecuteDataFormLoad hands them to the
' client's BatchPropertiesEditDataForm.LoadData.
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch

Namespace EditForms.Batch

	''' <summary>
	''' This activity loads form data to be used by a form.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
		Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner)), _
		Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchPropertiesEditDataForm (Load)")> _
	Public NotInheritable Class BatchPropertiesEditDataFormLoad
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchPropertiesEditDataFormData)
		''' <summary>
		''' context is ignored. Whatever LoadData returns goes back to the base class unchanged, and
		''' any exception it raises is not caught here.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As BatchPropertiesEditDataFormData
			Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchPropertiesEditDataForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' Fixed catalog metadata shared word for word with the Save activity for this form.
		''' BatchEditForm2's description refers to this form by the same name.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Batch Properties Edit Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edits the properties for a batch."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Batch"
			End Get
		End Property
	End Class

End Namespace
