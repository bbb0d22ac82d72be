' Workflow activity that fetches the edit-form data for one interaction batch row by record ID
' through the web API client. The EditFormLoad base class calls ExecuteDataFormLoad with the
' activity context, a service provider and the record ID, and takes back the typed data object.
' The three read-only properties supply the catalog spec's name, description and record type.
Option Strict On
Option Explicit On
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchInteraction
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.BatchInteraction

<Designer(GetType(EditFormLoadDesigner)), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionBatchRowEditForm (Load)")> _
Public NotInheritable Class InteractionBatchRowEditFormLoad
	Inherits EditFormLoad(Of InteractionBatchRowEditFormData)

	''' <summary>
	''' The context argument is not used here; provider and recordId pass straight to the static
	''' LoadData of the generated client class.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As InteractionBatchRowEditFormData
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchInteraction.InteractionBatchRowEditForm.LoadData(provider, recordId)
	End Function

	''' <summary>
	''' The strings in these three properties are identical to those in
	''' InteractionBatchRowEditFormSave.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Interaction Batch Row Edit Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Edit dataform template for interaction batch records."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Batch Interaction"
		End Get
	End Property

End Class

End Namespace
