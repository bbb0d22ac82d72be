' Load-only workflow activity that fetches the constituent batch row edit form data for a record
' id through the generated web API client. It exposes no input arguments, so it only reads data
' and writes nothing back to the form.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow

	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentBatchRowEditForm (Load)")>
	<GeneratedCode("BBMetalWeb", "2010.4.02.0")>
	Public NotInheritable Class ConstituentBatchRowEditFormLoad
		Inherits EditFormLoad(Of ConstituentBatchRowEditFormData)

		''' <summary>
		''' Fully qualified with Global so the call reaches the client's ConstituentBatchRowEditForm
		''' rather than a same-named type in this namespace.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentBatchRowEditFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Batch Row Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edit Dataform template for Constituent batch records."
			End Get
		End Property

		''' <summary>
		''' Shares its record type with the address validation form, tying both to the same batch
		''' row records.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Batch Row"
			End Get
		End Property
	End Class

End Namespace
