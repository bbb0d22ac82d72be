Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace EditForms.ConstituentBatchRow
 
	''' <summary>
	''' The save-side counterpart of the Load activity, typed on the same
	''' ConstituentBatchRowEditForm10Data. It defines no save logic of its own: besides the toolbox
	''' icon, caption and EditFormSaveDesigner, it only adds the three catalog strings.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm10 (Save)")> _
	<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
	Public NotInheritable Class ConstituentBatchRowEditForm10Save
		Inherits EditFormSave(Of ConstituentBatchRowEditForm10Data)


		''' <summary>
		''' Keep these three values identical to those in ConstituentBatchRowEditForm10Load so that
		''' both halves describe the same form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' The Load activity returns exactly this name, so a workflow pairing the two
				' activities identifies a single form.
				Return "Constituent Batch Row Edit Form 10"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edit Dataform for Constituent batch records."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Batch Row"
			End Get
		End Property
	End Class
End Namespace
