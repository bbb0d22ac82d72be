' Workflow activity for saving BatchDesignEditForm2Data that adds only three fixed identifying
' strings. Any save behaviour is inherited from EditFormSave.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel


Namespace EditForms.BatchDesign
	<GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchDesignEditForm2 (Save)")> _
	Public NotInheritable Class BatchDesignEditForm2Save
		Inherits EditFormSave(Of BatchDesignEditForm2Data)

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' This text equals the name returned by the Form 2 Load activity and the combined
				' Form 2 activity. A change here alone makes them differ.
				Return "Batch Design Edit Form 2"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edit dataform template for adding Batch Templates"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch Design"
			End Get
		End Property

	End Class

End Namespace
