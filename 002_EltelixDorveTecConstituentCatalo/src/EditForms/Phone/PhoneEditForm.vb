' Wraps the phone edit data form as one workflow activity by giving the generic EditForm base two
' hooks over PhoneEditFormData. ExecuteDataFormLoad fetches a record's form data through the web
' API client, and AssignValuesToFormData writes the workflow's bound arguments over the fields of
' the form data instance it is handed. The three catalog properties return fixed text that names
' and describes the form spec.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Phone

	''' <summary>
	''' The Designer attribute picks the editor used on the workflow design surface, and
	''' ActivityToolboxInfo gives the embedded icon resource and the label shown in the toolbox.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(EditFormDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PhoneEditForm")> _
	Public NotInheritable Class PhoneEditForm
		Inherits EditForm(Of PhoneEditFormData)

		''' <summary>
		''' Each argument is optional. Leaving it unbound keeps that field's loaded value, while
		''' binding it to an expression that yields Nothing clears the field, which is why the value
		''' types are Nullable.
		''' </summary>
		Public Property PHONETYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
		Public Property NUMBER() As InArgument(Of String)
		Public Property [PRIMARY]() As InArgument(Of System.Nullable(Of Boolean))
		Public Property DONOTCALL() As InArgument(Of System.Nullable(Of Boolean))
		Public Property UPDATEMATCHINGSPOUSEPHONE() As InArgument(Of System.Nullable(Of Boolean))
		Public Property UPDATEMATCHINGHOUSEHOLDPHONE() As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' The test is on Expression, not on the value, so only fields the workflow author bound
		''' are written. For example, with only NUMBER bound to "x", fd keeps its loaded
		''' PHONETYPECODEID and all four flags, and only NUMBER becomes "x".
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As PhoneEditFormData)
			If PHONETYPECODEID.Expression IsNot Nothing Then fd.PHONETYPECODEID = PHONETYPECODEID.Get(context)
			If NUMBER.Expression IsNot Nothing Then fd.NUMBER = NUMBER.Get(context)
			If [PRIMARY].Expression IsNot Nothing Then fd.[PRIMARY] = [PRIMARY].Get(context)
			If DONOTCALL.Expression IsNot Nothing Then fd.DONOTCALL = DONOTCALL.Get(context)
			If UPDATEMATCHINGSPOUSEPHONE.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEPHONE = UPDATEMATCHINGSPOUSEPHONE.Get(context)
			If UPDATEMATCHINGHOUSEHOLDPHONE.Expression IsNot Nothing Then fd.UPDATEMATCHINGHOUSEHOLDPHONE = UPDATEMATCHINGHOUSEHOLDPHONE.Get(context)
		End Sub

		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PhoneEditFormData
			' The Global-qualified name is needed because inside this class the bare name
			' PhoneEditForm resolves to this activity, not to the web API client class of the same
			' name in the imported namespace.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone.PhoneEditForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' The name, description and record type match those of PhoneEditFormLoad and
		''' PhoneEditFormSave, which cover the same form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Phone Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to edit phone records."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Phone"
			End Get
		End Property
	End Class

End Namespace
