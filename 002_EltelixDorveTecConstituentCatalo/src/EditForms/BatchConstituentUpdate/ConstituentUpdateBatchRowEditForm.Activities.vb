' Defines two workflow activities for the constituent update batch row edit form, a Save activity
' and a Load activity, both typed on ConstituentUpdateBatchRowEditFormData. Load hands the web
' service provider and record id to the client's LoadData and returns the data it gets back. Both
' classes report the same catalog name, description and record type.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchConstituentUpdate
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.BatchConstituentUpdate
''' <summary>
''' The attributes set the toolbox icon resource, the toolbox label and the designer for this
''' activity; beyond its base class, it adds only the three catalog strings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchRowEditForm (Save)"), _
Designer(GetType(EditFormSaveDesigner))> _
Public NotInheritable Class ConstituentUpdateBatchRowEditFormSave
	Inherits EditFormSave(Of ConstituentUpdateBatchRowEditFormData)

	''' <summary>
	''' These three strings match the Load class word for word, so both activities report the same
	''' form; change them together.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Constituent Update Batch Row Edit Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Edit dataform template for constituent update batch records."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Batch Constituent Update"
		End Get
	End Property

End Class

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentUpdateBatchRowEditForm (Load)"), _
Designer(GetType(EditFormLoadDesigner))> _
Public NotInheritable Class ConstituentUpdateBatchRowEditFormLoad
	Inherits EditFormLoad(Of ConstituentUpdateBatchRowEditFormData)

	''' <summary>
	''' Passes provider and recordId to LoadData unchanged and returns its result as is; no null or
	''' empty check on recordId is made here.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentUpdateBatchRowEditFormData

		Dim data As ConstituentUpdateBatchRowEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchConstituentUpdate.ConstituentUpdateBatchRowEditForm.LoadData(provider, recordId)
		Return data

	End Function

	''' <summary>
	''' Kept identical to the Save class's values.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Constituent Update Batch Row Edit Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Edit dataform template for constituent update batch records."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Batch Constituent Update"
		End Get
	End Property

End Class
End Namespace
