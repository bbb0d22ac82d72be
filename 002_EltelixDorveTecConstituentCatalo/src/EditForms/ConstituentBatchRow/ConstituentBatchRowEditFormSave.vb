Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentBatchRow

	''' <summary>
	''' Shows the activity in the workflow designer toolbox as "ConstituentBatchRowEditForm (Save)"
	''' with an embedded icon, and edits it with EditFormSaveDesigner; the generic argument binds
	''' the inherited behaviour to ConstituentBatchRowEditFormData.
	''' </summary>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm (Save)")>
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentBatchRowEditFormSave
		Inherits EditFormSave(Of ConstituentBatchRowEditFormData)

		''' <summary>
		''' Keep these three strings identical to ConstituentBatchRowEditFormLoad so both activities
		''' describe the same form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Batch Row Edit Form"
			End Get
		End Property

		''' <summary>
		''' Each catalog property returns a constant literal, so every instance reports the same
		''' text.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edit Dataform template for Constituent batch records."
			End Get
		End Property

		''' <summary>
		''' The record type is the last of the three values this class supplies; it adds no
		''' behaviour of its own.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Batch Row"
			End Get
		End Property
	End Class

End Namespace
