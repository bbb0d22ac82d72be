' Workflow activity that loads the edit form data for one constituent address update batch row
' from the web API. ExecuteDataFormLoad hands the provider and record ID to the client's LoadData
' and returns its result unchanged. The CatalogSpec properties report the same spec name,
' description and record type as ConstituentAddressUpdateBatchRowEditFormSave.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAddressUpdateBatchRow
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities.Validation
Imports Eltelix.DorveTec.Workflow.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports BBM=Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAddressUpdateBatchRow

Namespace EditForms.ConstituentAddressUpdateBatchRow
	<Designer(GetType(EditFormLoadDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentAddressUpdateBatchRowEditForm (Load)")> _
	<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowEditFormLoad
		Inherits EditFormLoad(Of ConstituentAddressUpdateBatchRowEditFormData)
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentAddressUpdateBatchRowEditFormData
			' The activity keeps no state between runs, so each execution calls LoadData again
			' with the record ID exactly as the workflow supplied it.
			Return BBM.ConstituentAddressUpdateBatchRowEditForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' This is the same text the Save activity returns; change both together so the
				' Load and Save pair keep naming one spec.
				Return "Constituent Address Update Batch Row Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edit dataform template for constituent address update batch records."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Address Update Batch Row"
			End Get
		End Property
	End Class
End Namespace
