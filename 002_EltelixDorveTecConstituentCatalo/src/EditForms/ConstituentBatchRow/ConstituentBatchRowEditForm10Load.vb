Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow
	
	''' <summary>
	''' Workflow activity that loads one Constituent Batch Row record into a
	''' ConstituentBatchRowEditForm10Data. The toolbox attribute supplies the icon resource and the
	''' caption shown in the activity palette, and the designer attribute attaches
	''' EditFormLoadDesigner.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentBatchRowEditForm10 (Load)")> _
	<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
	Public NotInheritable Class ConstituentBatchRowEditForm10Load
		Inherits EditFormLoad(Of ConstituentBatchRowEditForm10Data)

		''' <summary>
		''' The EditFormLoad base supplies the web service provider and the record ID. This override
		''' hands both straight to the web client's static LoadData and returns that object as is,
		''' adding no checks or mapping of its own.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentBatchRowEditForm10Data
			' Unlike in ConstituentBatchRowEditForm, no Global qualifier is needed here. The
			' activity class carries a Load suffix, so it does not hide the web client class.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm10.LoadData(provider, recordId)
		End Function


		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' Only the name carries the form number 10, matching the class and data type
				' names; the description and record type below do not mention it.
				Return "Constituent Batch Row Edit Form 10"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edit Dataform for Constituent batch records."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Batch Row"
			End Get
		End Property
	End Class
End Namespace
