' Workflow activity for saving BatchDesignEditForm3Data that adds only three fixed identifying
' strings. Any save behaviour is inherited from EditFormSave.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel


Namespace EditForms.BatchDesign
	<GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchDesignEditForm3 (Save)")> _
	Public NotInheritable Class BatchDesignEditForm3Save
		Inherits EditFormSave(Of BatchDesignEditForm3Data)

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' This text equals the name returned by BatchDesignEditForm3Load. A change here
				' alone makes the two differ.
				Return "Batch Design Edit Form 3"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edit dataform template for adding Batch Templates. Replaced by Batch Template Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch Design"
			End Get
		End Property

	End Class

End Namespace
