' Workflow activity that builds the add-form data for a new import process, where the form is
' opened in the context of a batch instance record. ExecuteDataFormLoad passes the web service
' provider and the context record ID to the web API client's LoadData and returns its result
' unchanged. The four catalog properties only return fixed text that names and describes the form
' spec.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportProcess

Namespace AddForms.ImportProcess

'''<summary>
'''Represents a code activity that creates an ImportProcessFromBatchTemplateAddFormData object and returns it to a workflow.
'''</summary>
<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
 _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ImportProcessFromBatchTemplateAddForm (Load)")> _
<Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class ImportProcessFromBatchTemplateAddFormLoad
	Inherits AddFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportProcess.ImportProcessFromBatchTemplateAddFormData)
	
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ImportProcessFromBatchTemplateAddFormData
		' Nothing is checked or changed here, so a null or bad contextRecordId goes to LoadData as
		' it is, and any exception from that call leaves this method.
		Dim fd As ImportProcessFromBatchTemplateAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportProcess.ImportProcessFromBatchTemplateAddForm.LoadData(provider, contextRecordId)
		Return fd
	End Function
	
	''' <summary>
	''' The Save activity for this form returns the same four catalog strings.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Import Process From Batch Template Add Form"
		End Get
	End Property
	
	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Adds an import business process to the database."
		End Get
	End Property
	
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Import Process"
		End Get
	End Property
	
	''' <summary>
	''' The context record type is Batch Instance, which is the kind of record whose ID arrives as
	''' contextRecordId.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Batch Instance"
		End Get
	End Property

End Class
End Namespace
