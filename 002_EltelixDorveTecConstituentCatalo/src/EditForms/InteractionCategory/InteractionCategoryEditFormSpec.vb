' Exposes two edit forms as workflow activities: one edits an interaction category and one orders
' interaction subcategories. The category form has separate assign-values, save and load
' activities, plus a combined activity that both loads by record id and assigns values. The
' subcategory order form has save, load and assign-values activities but no combined one. Load
' overrides fetch form data through the web API client. Assign overrides copy only arguments with
' a bound expression onto the data object. Save activities override nothing but their catalog
' text.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionCategory
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace EditForms.InteractionCategory

	''' <summary>
	''' Assign-only activity for category form data; it neither loads nor saves.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionCategoryEditForm (Assign Values)")> _
	Public NotInheritable Class InteractionCategoryEditFormAssignValues
		Inherits FormDataAssignValues(Of InteractionCategoryEditFormData)

		Public Property NAME() As InArgument(Of String)

		''' <summary>
		''' Unlike NAME and ISINACTIVE, this is the non-nullable enumeration nested in
		''' InteractionCategoryEditFormData, so a bound expression always supplies a sort method and
		''' cannot clear it.
		''' </summary>
		Public Property SORTMETHODCODE() As InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionCategory.InteractionCategoryEditFormData.SORTMETHODCODEVALUES)

		Public Property ISINACTIVE() As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Copies NAME, SORTMETHODCODE and ISINACTIVE onto fd only when their arguments have a
		''' bound expression. Unbound arguments leave fd untouched. A bound ISINACTIVE expression
		''' that yields Nothing clears the flag.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As InteractionCategoryEditFormData)

			If NAME.Expression IsNot Nothing Then
				fd.NAME = NAME.Get(context)
			End If

			If SORTMETHODCODE.Expression IsNot Nothing Then
				fd.SORTMETHODCODE = SORTMETHODCODE.Get(context)
			End If

			If ISINACTIVE.Expression IsNot Nothing Then
				fd.ISINACTIVE = ISINACTIVE.Get(context)
			End If

		End Sub

	End Class

	''' <summary>
	''' Save-step activity for the category form. It overrides only the catalog text, so all save
	''' behaviour comes from EditFormSave.
	''' </summary>
	<Designer(GetType(EditFormSaveDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionCategoryEditForm (Save)")> _
	Public NotInheritable Class InteractionCategoryEditFormSave
		Inherits EditFormSave(Of InteractionCategoryEditFormData)

		''' <summary>
		''' Name, description and record type are identical across the save, load and combined
		''' category activities.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Interaction Category Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to edit interaction categories."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Interaction category"
			End Get
		End Property

	End Class

	''' <summary>
	''' Load-step activity: fetches the category form data for a record id and does nothing else.
	''' </summary>
	<Designer(GetType(EditFormLoadDesigner)), GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionCategoryEditForm (Load)")> _
	Public NotInheritable Class InteractionCategoryEditFormLoad
		Inherits EditFormLoad(Of InteractionCategoryEditFormData)

		''' <summary>
		''' Passes provider and recordId unchanged to the client form's LoadData; the workflow
		''' context is unused.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As InteractionCategoryEditFormData

			' The Global qualification is needed because the activity class
			' InteractionCategoryEditForm, declared later in this namespace, would otherwise
			' shadow the client form of the same name.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionCategory.InteractionCategoryEditForm.LoadData(provider, recordId)

		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Interaction Category Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to edit interaction categories."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Interaction category"
			End Get
		End Property

	End Class

	''' <summary>
	''' Combined activity that both loads by record id and assigns argument values. Its properties
	''' and assign logic repeat InteractionCategoryEditFormAssignValues, so field changes have to be
	''' made in both.
	''' </summary>
	<Designer(GetType(EditFormDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionCategoryEditForm")> _
	Public NotInheritable Class InteractionCategoryEditForm
		Inherits EditForm(Of InteractionCategoryEditFormData)

		Public Property NAME() As InArgument(Of String)

		Public Property SORTMETHODCODE() As InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionCategory.InteractionCategoryEditFormData.SORTMETHODCODEVALUES)

		Public Property ISINACTIVE() As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Same rule as the assign-only activity: unbound arguments keep the loaded values in fd.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As InteractionCategoryEditFormData)

			If NAME.Expression IsNot Nothing Then
				fd.NAME = NAME.Get(context)
			End If

			If SORTMETHODCODE.Expression IsNot Nothing Then
				fd.SORTMETHODCODE = SORTMETHODCODE.Get(context)
			End If

			If ISINACTIVE.Expression IsNot Nothing Then
				fd.ISINACTIVE = ISINACTIVE.Get(context)
			End If

		End Sub

		''' <summary>
		''' Makes the same load call as InteractionCategoryEditFormLoad.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As InteractionCategoryEditFormData

			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionCategory.InteractionCategoryEditForm.LoadData(provider, recordId)

		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Interaction Category Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to edit interaction categories."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Interaction category"
			End Get
		End Property

	End Class

	''' <summary>
	''' Save-step activity for the subcategory order form; only its catalog text is overridden.
	''' </summary>
	<Designer(GetType(EditFormSaveDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionSubcategoryOrderEditForm (Save)")> _
	Public NotInheritable Class InteractionSubcategoryOrderEditFormSave
		Inherits EditFormSave(Of InteractionSubcategoryOrderEditFormData)

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Interaction Subcategory Order Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to order interaction subcategories."
			End Get
		End Property

		''' <summary>
		''' The record type reported is the interaction category, not a subcategory, and matches the
		''' category activities above.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Interaction category"
			End Get
		End Property

	End Class

	''' <summary>
	''' Load-step activity for subcategory order data, keyed by recordId.
	''' </summary>
	<Designer(GetType(EditFormLoadDesigner)), GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionSubcategoryOrderEditForm (Load)")> _
	Public NotInheritable Class InteractionSubcategoryOrderEditFormLoad
		Inherits EditFormLoad(Of InteractionSubcategoryOrderEditFormData)

		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As InteractionSubcategoryOrderEditFormData

			' LoadData comes from InteractionSubcategoryOrderEditForm in the client's
			' InteractionCategory namespace; no activity of that name is declared here.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionCategory.InteractionSubcategoryOrderEditForm.LoadData(provider, recordId)

		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Interaction Subcategory Order Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to order interaction subcategories."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Interaction category"
			End Get
		End Property

	End Class

	''' <summary>
	''' Assign-only activity for subcategory order data; ID is its only settable field.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionSubcategoryOrderEditForm (Assign Values)")> _
	Public NotInheritable Class InteractionSubcategoryOrderEditFormAssignValues
		Inherits FormDataAssignValues(Of InteractionSubcategoryOrderEditFormData)

		Public Property ID() As InArgument(Of System.Nullable(Of Guid))

		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As InteractionSubcategoryOrderEditFormData)

			' An unbound ID leaves fd.ID as loaded; a bound expression that yields Nothing clears
			' it.
			If ID.Expression IsNot Nothing Then
				fd.ID = ID.Get(context)
			End If

		End Sub

	End Class

End Namespace
