' Workflow activities for editing one page section action, whose definition is carried as the
' PAGEACTIONXML string on PageSectionActionEditFormData. The Load and combined activities fetch
' that data from the web API client by record id. The Assign Values and combined activities
' overlay PAGEACTIONXML when its argument is bound. The Save activity adds only catalog metadata
' on top of EditFormSave, and all four report the same name, description and record type so that
' they describe one form.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SectionAction


Namespace EditForms.SectionAction

	''' <summary>
	''' Save step with no members beyond catalog metadata. The designer type and the toolbox label
	''' are the only other things that distinguish it from the Load and combined variants.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageSectionActionEditForm (Save)"), _
	Designer(GetType(EditFormSaveDesigner)), _
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0") _
 > Public NotInheritable Class PageSectionActionEditFormSave
		Inherits EditFormSave(Of PageSectionActionEditFormData)


		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Page Section Action Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edits the definition for the given page section action."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Section Action"
			End Get
		End Property

	End Class

	''' <summary>
	''' Forms can have data loaded into them
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PageSectionActionEditForm (Load)"), _
	Designer(GetType(EditFormLoadDesigner)), _
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0") _
	> Public NotInheritable Class PageSectionActionEditFormLoad
		Inherits EditFormLoad(Of PageSectionActionEditFormData)

		''' <summary>
		''' Passes the provider and record id unchanged to the client's static LoadData and returns
		''' its result as is. Any exception thrown there propagates out of the activity. The Global
		''' path is needed because PageSectionActionEditForm in this namespace names the combined
		''' activity below.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PageSectionActionEditFormData
			Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SectionAction.PageSectionActionEditForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Page Section Action Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edits the definition for the given page section action."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Section Action"
			End Get
		End Property
	End Class

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageSectionActionEditForm (Assign Values)"),
		System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class PageSectionActionEditFormAssignValues
		Inherits FormDataAssignValues(Of PageSectionActionEditFormData)

		''' <summary>
		''' The whole action definition as one string. Nothing here parses or validates the XML; it
		''' is copied onto the form data verbatim.
		''' </summary>
		Public Property [PAGEACTIONXML] As InArgument(Of String)

		''' <summary>
		''' Only a bound expression is assigned. For example, when PAGEACTIONXML has no expression,
		''' fd.PAGEACTIONXML keeps whatever the load step put there.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As PageSectionActionEditFormData)
			If Me.[PAGEACTIONXML].Expression IsNot Nothing Then fd.[PAGEACTIONXML] = Me.[PAGEACTIONXML].Get(context)
		End Sub
	End Class

	''' <summary>
	''' Combined activity that repeats the Assign Values and Load logic in one class. Its argument
	''' and both overrides match the separate activities, so a change to one copy has to be made in
	''' the other.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageSectionActionEditForm"), _
	Designer(GetType(EditFormDesigner)), _
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0") _
> Public NotInheritable Class PageSectionActionEditForm
		Inherits EditForm(Of PageSectionActionEditFormData)

		''' <summary>
		''' Same argument and same conditional copy rule as on
		''' PageSectionActionEditFormAssignValues.
		''' </summary>
		Public Property [PAGEACTIONXML] As InArgument(Of String)

		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As PageSectionActionEditFormData)
			If Me.[PAGEACTIONXML].Expression IsNot Nothing Then fd.[PAGEACTIONXML] = Me.[PAGEACTIONXML].Get(context)
		End Sub

		''' <summary>
		''' Identical to the Load activity's call, so both entry points return the same
		''' PageSectionActionEditFormData for a given record id.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PageSectionActionEditFormData
			Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SectionAction.PageSectionActionEditForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Page Section Action Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edits the definition for the given page section action."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Section Action"
			End Get
		End Property
	End Class
End Namespace
