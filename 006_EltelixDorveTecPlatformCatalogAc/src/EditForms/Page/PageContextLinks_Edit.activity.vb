' Wraps the page context links edit form as four workflow activities over
' PageContextLinksEditFormData. Load fetches the page's data for a record id through the web API
' client's shared LoadData. Assign Values copies a bound PAGESPECXML argument onto a data object.
' Save adds only catalog metadata on top of EditFormSave, and the combined form activity does both
' loading and assigning. The context links are carried inside one XML string, so a bound argument
' replaces that string wholesale.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Page


	''' <summary>
	''' Declares no arguments and overrides no load or assign step; its whole save behavior is
	''' inherited from EditFormSave.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageContextLinksEditForm (Save)")> _
	Public NotInheritable Class PageContextLinksEditFormSave
		Inherits EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageContextLinksEditFormData)

		''' <summary>
		''' These catalog strings are repeated verbatim in the Load and combined classes below, so a
		''' rename has to touch all three to keep them describing one spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Page Context Links Edit Form"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edits the context links defined for the given page"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Page"
			End Get
		End Property

	End Class


	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), Designer(GetType(EditFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PageContextLinksEditForm (Load)")> _
	Public NotInheritable Class PageContextLinksEditFormLoad
		Inherits EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageContextLinksEditFormData)

		''' <summary>
		''' The full namespace is needed because EditForms.Page here also declares a
		''' PageContextLinksEditForm activity, which would shadow the client class that has
		''' LoadData.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageContextLinksEditFormData
			Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageContextLinksEditForm.LoadData(provider, recordId)
		End Function


		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Page Context Links Edit Form"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edits the context links defined for the given page"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Page"
			End Get
		End Property

	End Class


	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageContextLinksEditForm (Assign Values)")> _
	Public NotInheritable Class PageContextLinksEditFormAssignValues
		Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageContextLinksEditFormData)

		''' <summary>
		''' The single input argument, holding the page spec XML that contains the context links.
		''' </summary>
		Public Property PAGESPECXML() As InArgument(Of System.String)

		''' <summary>
		''' Sets fd.PAGESPECXML only when the argument has an expression. For example, an unbound
		''' argument leaves a previously loaded spec string untouched.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageContextLinksEditFormData)

			If PAGESPECXML.Expression IsNot Nothing Then
				fd.PAGESPECXML = PAGESPECXML.Get(context)
			End If

		End Sub

	End Class


	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageContextLinksEditForm")> _
	Public NotInheritable Class PageContextLinksEditForm
		Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageContextLinksEditFormData)

		Public Property PAGESPECXML() As InArgument(Of System.String)

		''' <summary>
		''' Uses the same rule as the Assign Values class, applied to the data object supplied by
		''' the base EditForm.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageContextLinksEditFormData)

			If PAGESPECXML.Expression IsNot Nothing Then
				fd.PAGESPECXML = PAGESPECXML.Get(context)
			End If

		End Sub


		''' <summary>
		''' Inside this class the unqualified name means the activity itself, so the client type is
		''' spelled out to reach its shared LoadData.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageContextLinksEditFormData
			Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageContextLinksEditForm.LoadData(provider, recordId)
		End Function


		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Page Context Links Edit Form"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edits the context links defined for the given page"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Page"
			End Get
		End Property

	End Class

End Namespace
