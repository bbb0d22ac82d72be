' Wraps the page action groups edit form as four workflow activities, all working on
' PageActionGroupsEditFormData. Load fetches a page's data by record id through the web API
' client's shared LoadData. Assign Values writes a bound PAGESPECXML argument onto a data object.
' Save supplies only catalog metadata and leaves saving to its base class, while the combined form
' activity both loads and assigns. The action groups travel as one XML string, so binding
' PAGESPECXML overwrites the whole stored string rather than merging individual groups.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Page


	''' <summary>
	''' Overrides only the catalog properties; the save itself, and which data object it sends, come
	''' from EditFormSave.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageActionGroupsEditForm (Save)")> _
	Public NotInheritable Class PageActionGroupsEditFormSave
		Inherits EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageActionGroupsEditFormData)

		''' <summary>
		''' The Save, Load and combined activities return the same name, description and record
		''' type, so all three describe one catalog spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Page Action Groups Edit Form"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edits the action groups defined for the given page"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Page"
			End Get
		End Property

	End Class


	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), Designer(GetType(EditFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PageActionGroupsEditForm (Load)")> _
	Public NotInheritable Class PageActionGroupsEditFormLoad
		Inherits EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageActionGroupsEditFormData)

		''' <summary>
		''' Qualified with the full client namespace because this namespace also holds an activity
		''' class named PageActionGroupsEditForm, which the bare name would resolve to.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageActionGroupsEditFormData
			Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageActionGroupsEditForm.LoadData(provider, recordId)
		End Function


		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Page Action Groups Edit Form"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edits the action groups defined for the given page"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Page"
			End Get
		End Property

	End Class


	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageActionGroupsEditForm (Assign Values)")> _
	Public NotInheritable Class PageActionGroupsEditFormAssignValues
		Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageActionGroupsEditFormData)

		''' <summary>
		''' Carries the page spec as a single XML string, which is the only field these activities
		''' assign.
		''' </summary>
		Public Property PAGESPECXML() As InArgument(Of System.String)

		''' <summary>
		''' Writes PAGESPECXML only when the argument is bound. If it is left unbound, fd keeps
		''' whatever value it already carried.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageActionGroupsEditFormData)

			If PAGESPECXML.Expression IsNot Nothing Then
				fd.PAGESPECXML = PAGESPECXML.Get(context)
			End If

		End Sub

	End Class


	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageActionGroupsEditForm")> _
	Public NotInheritable Class PageActionGroupsEditForm
		Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageActionGroupsEditFormData)

		Public Property PAGESPECXML() As InArgument(Of System.String)

		''' <summary>
		''' Applies the same bound-only rule as the Assign Values activity, here to the data object
		''' passed in by the base EditForm.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageActionGroupsEditFormData)

			If PAGESPECXML.Expression IsNot Nothing Then
				fd.PAGESPECXML = PAGESPECXML.Get(context)
			End If

		End Sub


		''' <summary>
		''' Here the bare name would bind to this very class, hence the fully qualified call to the
		''' client's shared LoadData.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageActionGroupsEditFormData
			Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageActionGroupsEditForm.LoadData(provider, recordId)
		End Function


		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Page Action Groups Edit Form"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edits the action groups defined for the given page"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Page"
			End Get
		End Property

	End Class

End Namespace
