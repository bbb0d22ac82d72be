' Workflow activity that saves InteractionBatchRowEditFormData under the same catalog spec name,
' description and record type as the Load activity. It overrides no save method, so all saving
' comes from EditFormSave(Of InteractionBatchRowEditFormData).
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchInteraction

Namespace EditForms.BatchInteraction

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionBatchRowEditForm (Save)")> _
<Designer(GetType(EditFormSaveDesigner))> _
Public NotInheritable Class InteractionBatchRowEditFormSave
	Inherits EditFormSave(Of InteractionBatchRowEditFormData)

	''' <summary>
	''' These strings match the Load activity's exactly; changing one file without the other makes
	''' the two activities report different specs.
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
