' Workflow activities for the search list replacement edit form, split into a Save step, a Load
' step, an Assign Values step and a combined form that both loads and assigns. All four are typed
' on SearchListReplacementEditFormData, so they work on one form-data shape. The load paths fetch
' the record through the web API client by record id. The assign paths overlay the nullable
' REPLACEMENTSEARCHLISTID argument onto that data. Catalog name, description and record type are
' the same strings in every variant.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SearchList

Namespace EditForms.SearchList

	''' <summary>
	''' The Save variant overrides only the catalog metadata, and its behaviour is inherited from
	''' EditFormSave. The toolbox label suffix tells it apart from the other variants built on the
	''' same form data.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SearchListReplacementEditForm (Save)"),
	Designer(GetType(EditFormSaveDesigner)),
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
 Public NotInheritable Class SearchListReplacementEditFormSave
		Inherits EditFormSave(Of SearchListReplacementEditFormData)

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Search List Replacement Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Allows the user to modify an existing search list replacement"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Search List"
			End Get
		End Property

	End Class

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "SearchListReplacementEditForm (Load)"),
	Designer(GetType(EditFormLoadDesigner)),
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
 Public NotInheritable Class SearchListReplacementEditFormLoad
		Inherits EditFormLoad(Of SearchListReplacementEditFormData)

		''' <summary>
		''' This delegates to the client's static LoadData. The Global path is required because,
		''' inside this namespace, SearchListReplacementEditForm resolves to the activity declared
		''' below rather than to the imported client type.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As SearchListReplacementEditFormData
			Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SearchList.SearchListReplacementEditForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Search List Replacement Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Allows the user to modify an existing search list replacement"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Search List"
			End Get
		End Property
	End Class


	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SearchListReplacementEditForm (Assign Values)"),
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class SearchListReplacementEditFormAssignValues
		Inherits FormDataAssignValues(Of SearchListReplacementEditFormData)

		''' <summary>
		''' Nullable Guid. A bound expression that evaluates to Nothing clears the replacement id on
		''' the form data, which is different from leaving the argument unbound, where the loaded id
		''' is kept.
		''' </summary>
		Public Property [REPLACEMENTSEARCHLISTID] As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' Assignment happens only when an expression is bound, so an unbound argument never
		''' overwrites a value already on fd.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As SearchListReplacementEditFormData)
			If Me.[REPLACEMENTSEARCHLISTID].Expression IsNot Nothing Then fd.[REPLACEMENTSEARCHLISTID] = Me.[REPLACEMENTSEARCHLISTID].Get(context)
		End Sub
	End Class

	''' <summary>
	''' Combined activity whose AssignValuesToFormData and ExecuteDataFormLoad mirror, line for
	''' line, those of the separate Assign Values and Load activities. A change to the form data's
	''' fields has to be made in both places.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SearchListReplacementEditForm"), _
	Designer(GetType(EditFormDesigner)), _
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0") _
> Public NotInheritable Class SearchListReplacementEditForm
		Inherits EditForm(Of SearchListReplacementEditFormData)

		Public Property [REPLACEMENTSEARCHLISTID] As InArgument(Of System.Nullable(Of System.Guid))

		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As SearchListReplacementEditFormData)
			If Me.[REPLACEMENTSEARCHLISTID].Expression IsNot Nothing Then fd.[REPLACEMENTSEARCHLISTID] = Me.[REPLACEMENTSEARCHLISTID].Get(context)
		End Sub

		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As SearchListReplacementEditFormData
			Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SearchList.SearchListReplacementEditForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Search List Replacement Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Allows the user to modify an existing search list replacement"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Search List"
			End Get
		End Property
	End Class
End Namespace
