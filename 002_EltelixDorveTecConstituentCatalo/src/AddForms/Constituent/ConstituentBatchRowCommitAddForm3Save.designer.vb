Option Strict On
Option Explicit On


Namespace AddForms.Constituent
	
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowCommitAddForm3 (Save)"),  _
	 Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner)),  _
	 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Partial Public NotInheritable Class ConstituentBatchRowCommitAddForm3Save
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data)
		
		'<summary>
		'This property identifies the catalog type this activity corresponds with.
		'</summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Batch Row Commit Add Form 3"
			End Get
		End Property
		
		'<summary>
		'This property provides a user-friendly description of the catalog type.
		'</summary>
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
	End Class
	
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentBatchRowCommitAddForm3 (Load)"),  _
	 Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner)),  _
	 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
	Partial Public NotInheritable Class ConstituentBatchRowCommitAddForm3Load
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data)
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data
			Dim result As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3.LoadData(provider)
			Return result
		End Function
		
		'<summary>
		'This property identifies the catalog type this activity corresponds with.
		'</summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Batch Row Commit Add Form 3"
			End Get
		End Property
		
		'<summary>
		'This property provides a user-friendly description of the catalog type.
		'</summary>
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
	End Class
End Namespace
