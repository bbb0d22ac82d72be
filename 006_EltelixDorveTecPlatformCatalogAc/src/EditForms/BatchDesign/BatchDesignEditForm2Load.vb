' Workflow activity that only fetches BatchDesignEditForm2Data for a record ID through the web
' service provider, with no argument assignment. Its catalog properties return the same fixed text
' as the other Form 2 activities.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.BatchDesign
	<GeneratedCode("BBMetalWeb", "2010.4.02.0"), Designer(GetType(EditFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchDesignEditForm2 (Load)")> _
	Public NotInheritable Class BatchDesignEditForm2Load
		Inherits EditFormLoad(Of BatchDesignEditForm2Data)

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' This name must be changed together with the matching text in
				' BatchDesignEditForm2 and BatchDesignEditForm2Save if they are to stay alike.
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

		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BatchDesignEditForm2Data
			' The provider and record ID pass straight to the client's shared LoadData for Form 2.
			' No check is made on the ID, and the loaded object is returned as is.
			Dim fd As BatchDesignEditForm2Data = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign.BatchDesignEditForm2.LoadData(provider, recordId)
			Return fd
		End Function

	End Class

End Namespace
