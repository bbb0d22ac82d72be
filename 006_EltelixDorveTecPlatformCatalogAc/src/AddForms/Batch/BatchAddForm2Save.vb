' Pairs two activities for batch add form 2. BatchAddForm2Load fetches a new BatchAddForm2Data
' from the web API client. BatchAddForm2Save has no arguments or overrides beyond catalog
' metadata, so all of its runtime behavior comes from AddFormSave. Both classes report the same
' spec name, description and record type, so a change to one set of strings should be mirrored in
' the other.
#Region " Imports "

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Batch
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace AddForms.Batch

	''' <summary>
	''' Apart from its designer, toolbox icon and base class, this class matches the Load class
	''' below, and the metadata strings are identical.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchAddForm2 (Save)"), Designer(GetType(AddFormSaveDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchAddForm2Save
		Inherits AddFormSave(Of BatchAddForm2Data)

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Batch Add Form 2"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				' This is the same description BatchAddForm uses, so only the spec name tells the
				' two batch forms apart in the catalog.
				Return "Add dataform template for adding a Batch"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class


	<Designer(GetType(AddFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BatchAddForm2 (Load)"), GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	Public NotInheritable Class BatchAddForm2Load
		Inherits AddFormLoad(Of BatchAddForm2Data)

		''' <summary>
		''' AddFormLoad supplies the context and contextRecordId, but only the provider is passed to
		''' LoadData, so the result does not vary with the context record.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BatchAddForm2Data
			' Unqualified, BatchAddForm2 would name the activity class of this namespace, so the
			' client class takes the Global prefix.
			Dim form As BatchAddForm2Data = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Batch.BatchAddForm2.LoadData(provider)
			Return form
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Batch Add Form 2"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Add dataform template for adding a Batch"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class

End Namespace
