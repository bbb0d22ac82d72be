' Workflow activity that only fetches BatchDesignEditForm3Data for a record ID through the web
' service provider, with no argument assignment. Its catalog text matches that of
' BatchDesignEditForm3Save.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.BatchDesign
	<GeneratedCode("BBMetalWeb", "2010.4.02.0"), Designer(GetType(EditFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchDesignEditForm3 (Load)")> _
	Public NotInheritable Class BatchDesignEditForm3Load
		Inherits EditFormLoad(Of BatchDesignEditForm3Data)

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Batch Design Edit Form 3"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				' The description says this form is replaced by Batch Template Edit Form.
				' BatchDesignEditForm3Save returns the same text.
				Return "Edit dataform template for adding Batch Templates. Replaced by Batch Template Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch Design"
			End Get
		End Property

		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BatchDesignEditForm3Data
			' This method calls the Form 3 client LoadData, so the returned object carries SITEID
			' as well. The record ID is passed unchecked, and the result is returned unaltered.
			Dim fd As BatchDesignEditForm3Data = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign.BatchDesignEditForm3.LoadData(provider, recordId)
			Return fd
		End Function

	End Class

End Namespace
