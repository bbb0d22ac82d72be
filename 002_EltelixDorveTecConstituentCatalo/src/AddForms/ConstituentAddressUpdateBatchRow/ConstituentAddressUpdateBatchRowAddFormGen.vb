' Splits the constituent address update batch row add form into two workflow activities that share
' ConstituentAddressUpdateBatchRowAddFormData: a save activity and a load activity. The load
' activity fetches the form's data for a given context record. Both classes report the same
' catalog name, description, record type and context record type, so a change to any of these
' strings belongs in both. Only the load class overrides ExecuteDataFormLoad, and the save class
' leaves all its behaviour to AddFormSave.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ConstituentAddressUpdateBatchRow
	''' <summary>
	''' Constituent Address Update Batch Row Add Form (Save)
	''' Add dataform template for constituent address update batch records.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
	 "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
	"ConstituentAddressUpdateBatchRowAddForm (Save)"), _
	Designer(GetType(AddFormSaveDesigner))> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowAddFormSave
		Inherits AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchRowAddFormData)

		''' <summary>
		''' The concatenation yields "Constituent Address Update Batch Row Add Form", the same name
		''' the load class returns.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Address Update Batch Row " & "Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Add dataform template for constituent address update batch records."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Address Update Batch Row"
			End Get
		End Property

		''' <summary>
		''' Batch is named as the context record type, matching the load class, whose LoadData call
		''' receives the context record id.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Batch"
			End Get
		End Property

	End Class
	''' <summary>
	''' Constituent Address Update Batch Row Add Form (Load)
	''' Add dataform template for constituent address update batch records.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
	"Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", _
	"ConstituentAddressUpdateBatchRowAddForm (Load)"), _
	System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowAddFormLoad
		Inherits AddFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchRowAddFormData)

		''' <summary>
		''' Unlike the organization form, this load passes contextRecordId to LoadData along with
		''' the provider. The returned data therefore depends on which context record the activity
		''' runs against.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad( _
		context As CodeActivityContext, _
		provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		contextRecordId As String) _
		As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchRowAddFormData
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchRowAddForm.LoadData(provider, contextRecordId)
		End Function

		''' <summary>
		''' This must stay identical to the save class's name, so that both activities describe the
		''' same form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Address Update Batch Row " & "Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Add dataform template for constituent address update batch records."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Address Update Batch Row"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Batch"
			End Get
		End Property

	End Class
End Namespace
