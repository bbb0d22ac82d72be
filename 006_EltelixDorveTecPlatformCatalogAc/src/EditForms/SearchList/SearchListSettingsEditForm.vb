' Workflow activities for the search list settings edit form, where all configurable output and
' criteria travel as one SETTINGSXML string. The Load and combined activities fetch the record's
' SearchListSettingsEditFormData through the web API client by record id. The Assign Values and
' combined activities overwrite SETTINGSXML only when its argument has a bound expression. The
' Save activity adds only catalog metadata over EditFormSave, and every variant reports the same
' catalog name, description and record type.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SearchList

Namespace EditForms.SearchList

	''' <summary>
	''' Only the toolbox label and the designer set this apart from the other variants. Its saving
	''' behaviour comes from the EditFormSave base class.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SearchListSettingsEditForm (Save)"), _
	Designer(GetType(EditFormSaveDesigner)), _
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0") _
	> Public NotInheritable Class SearchListSettingsEditFormSave
		Inherits EditFormSave(Of SearchListSettingsEditFormData)


		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Search List Settings Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Allows the search list output and criteria to be configured"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Search List"
			End Get
		End Property
	End Class

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "SearchListSettingsEditForm (Load)"), _
	Designer(GetType(EditFormLoadDesigner)), _
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0") _
	> Public NotInheritable Class SearchListSettingsEditFormLoad
		Inherits EditFormLoad(Of SearchListSettingsEditFormData)

		''' <summary>
		''' The Global-qualified path reaches the client class, because inside this namespace
		''' SearchListSettingsEditForm resolves to the activity declared further down.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As SearchListSettingsEditFormData
			Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SearchList.SearchListSettingsEditForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Search List Settings Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Allows the search list output and criteria to be configured"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Search List"
			End Get
		End Property
	End Class


	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SearchListSettingsEditForm (Assign Values)"),
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class SearchListSettingsEditFormAssignValues
		Inherits FormDataAssignValues(Of SearchListSettingsEditFormData)

		''' <summary>
		''' Carries the whole settings document as a single string. The activity passes the string
		''' through as it is and neither parses nor checks it.
		''' </summary>
		Public Property [SETTINGSXML] As InArgument(Of String)

		''' <summary>
		''' A bound value replaces the loaded SETTINGSXML string entirely rather than merging with
		''' it. When the argument is unbound, the loaded string is kept.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As SearchListSettingsEditFormData)
			If Me.[SETTINGSXML].Expression IsNot Nothing Then fd.[SETTINGSXML] = Me.[SETTINGSXML].Get(context)
		End Sub
	End Class

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SearchListSettingsEditForm"), _
	Designer(GetType(EditFormDesigner)), _
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0") _
	> Public NotInheritable Class SearchListSettingsEditForm
		Inherits EditForm(Of SearchListSettingsEditFormData)

		''' <summary>
		''' Same argument as on the Assign Values activity. Both activities apply it through
		''' identical AssignValuesToFormData bodies.
		''' </summary>
		Public Property [SETTINGSXML] As InArgument(Of String)

		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As SearchListSettingsEditFormData)
			If Me.[SETTINGSXML].Expression IsNot Nothing Then fd.[SETTINGSXML] = Me.[SETTINGSXML].Get(context)
		End Sub

		''' <summary>
		''' The load path mirrors SearchListSettingsEditFormLoad, so a form opened here carries the
		''' same data as one opened by the separate Load step.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As SearchListSettingsEditFormData
			Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SearchList.SearchListSettingsEditForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Search List Settings Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Allows the search list output and criteria to be configured"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Search List"
			End Get
		End Property
	End Class
End Namespace
