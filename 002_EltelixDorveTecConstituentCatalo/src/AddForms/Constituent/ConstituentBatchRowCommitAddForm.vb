' Wraps the constituent batch row commit add form as two workflow activities. A Load activity
' fetches default form data through the web service provider, and a Save activity takes its
' behaviour from its base class. Neither exposes input arguments, so no step here copies workflow
' values into the form data, and both carry the same catalog strings.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Linq.Expressions
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent

Namespace AddForms.Constituent
	
	''' <summary>
	''' Adds a constituent record to the system from a given batch.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.7.1.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowCommitAddForm (Save)"),Designer(GetType(AddFormSaveDesigner))> _
	Public NotInheritable Class ConstituentBatchRowCommitAddFormSave
		Inherits AddFormSave(Of ConstituentBatchRowCommitAddFormData)
		
		#Region  "Catalog Attributes"
		
		''' <summary>
		''' The Save activity adds nothing beyond this catalog metadata, which must match the Load
		''' activity's values so both describe the same form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Batch Row Commit Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Adds a constituent record to the system from a given batch."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
		
		''' <summary>
		''' Empty, in line with the load below, which calls LoadData with the provider only and
		''' never uses contextRecordId.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
		
		#End Region
		
	End Class
	
	''' <summary>
	''' Adds a constituent record to the system from a given batch.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.4.02.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentBatchRowCommitAddForm (Load)"),Designer(GetType(AddFormLoadDesigner))> _
	Public NotInheritable Class ConstituentBatchRowCommitAddFormLoad
		Inherits AddFormLoad(Of ConstituentBatchRowCommitAddFormData)
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentBatchRowCommitAddFormData
			' Returns the LoadData result as is; the context and contextRecordId parameters exist
			' only to satisfy the override and are never read.
			Dim ConstituentBatchRowCommitAddFormDataResult As ConstituentBatchRowCommitAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm.LoadData(provider)
			Return ConstituentBatchRowCommitAddFormDataResult
		End Function
		
		#Region  "Catalog Attributes"
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Batch Row Commit Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Adds a constituent record to the system from a given batch."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
		
		#End Region
		
	End Class
	
End Namespace
