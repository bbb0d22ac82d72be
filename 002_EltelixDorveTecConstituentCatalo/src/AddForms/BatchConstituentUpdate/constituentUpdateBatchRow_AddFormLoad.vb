' Splits the constituent update batch row add form into two workflow activities, one for loading
' and one for saving. Both work over ConstituentUpdateBatchRowAddFormData and take a batch as the
' context record. The load activity fetches the form's data for the context record through the web
' service provider. The save activity adds nothing beyond catalog metadata, so saving rests
' entirely on the base AddFormSave. Both report the same four catalog strings, which ties them to
' one spec.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchConstituentUpdate
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI


Namespace AddForms.BatchConstituentUpdate
	
	<GeneratedCode("BBMetalWeb", "2010.4.02.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentUpdateBatchRowAddForm (Load)")>
	<Designer(GetType(AddFormLoadDesigner))> _
	Public NotInheritable Class ConstituentUpdateBatchRowAddFormLoad
		Inherits AddFormLoad(Of ConstituentUpdateBatchRowAddFormData)

		<DebuggerNonUserCode()> _
		Public Sub New()
			MyBase.New()
		End Sub
		
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentUpdateBatchRowAddFormData
			' Hands the load to the web API client's LoadData, passing the batch record id as the
			' context.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchConstituentUpdate.ConstituentUpdateBatchRowAddForm.LoadData(provider, contextRecordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Update Batch Row Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Add dataform template for constituent update batch records. "
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch Constituent Update"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Batch"
			End Get
		End Property
	End Class

	''' <summary>
	''' Declares no data-handling overrides, so saving the form data comes entirely from
	''' AddFormSave. Only the catalog identity below is specific to this form.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchRowAddForm (Save)")>
	<Designer(GetType(AddFormSaveDesigner))> _
	Public NotInheritable Class ConstituentUpdateBatchRowAddFormSave
		Inherits AddFormSave(Of ConstituentUpdateBatchRowAddFormData)
		
		<DebuggerNonUserCode()> _
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' These four strings repeat the load activity's values exactly. An edit to one should be
		''' made to both, so the pair keeps describing the same spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Update Batch Row Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Add dataform template for constituent update batch records. "
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch Constituent Update"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Batch"
			End Get
		End Property
	End Class
End Namespace
