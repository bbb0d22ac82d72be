' Save activity paired with the Load activity for the same data type. It overrides only the three
' catalog spec properties, so all save behavior comes from EditFormSave.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentBatchRow

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
ComponentModel.Designer(GetType(EditFormSaveDesigner)), _
ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm3 (Save)")>
Public NotInheritable Class ConstituentBatchRowEditForm3Save
	Inherits EditFormSave(Of ConstituentBatchRowEditForm3Data)

	''' <summary>
	''' Keep these strings equal to the Load activity's, or the pair will describe different specs.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Constituent Batch Row Edit Form 3"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Edit Dataform template for Constituent batch records."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Constituent Batch Row"
		End Get
	End Property

End Class
End Namespace
