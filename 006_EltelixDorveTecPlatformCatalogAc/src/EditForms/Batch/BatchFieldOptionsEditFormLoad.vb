' Loads BatchFieldOptionsEditFormData for one record as a standalone workflow step, separate from
' assigning values or saving. The EditFormLoad base calls ExecuteDataFormLoad with a web service
' provider and a record ID. This override passes both straight to the client's LoadData.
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
		"Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchFieldOptionsEditForm (Load)")> _
	Public NotInheritable Class BatchFieldOptionsEditFormLoad
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchFieldOptionsEditFormData)
		''' <summary>
		''' context is not used. The client class is named through Global because
		''' BatchFieldOptionsEditForm alone would resolve to the activity class in this namespace.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As BatchFieldOptionsEditFormData
			Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchFieldOptionsEditForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' Returns the same name, description and record type as the edit form and save activities,
		''' so all three describe one catalog form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Batch Field Options Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edits the fields and defaults for a batch."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Batch"
			End Get
		End Property

	End Class

End Namespace
