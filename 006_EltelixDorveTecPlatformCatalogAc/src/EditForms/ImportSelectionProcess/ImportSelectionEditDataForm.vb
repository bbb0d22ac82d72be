' Defines workflow activities that load, fill in and save two edit forms for an import selection
' process: one built on ImportSelectionEditDataFormData (name, description, query category, site,
' query designer flag) and one built on ImportSelectionProcessEditFormData (file, file name, ID
' field and ID type settings). Each Load activity gets its data object from the web API client's
' static LoadData, using the provider and record ID. Each AssignValues activity receives such an
' object as fd and overwrites only the fields whose arguments are bound. Each EditForm class
' combines both steps in one activity. The Save activity adds nothing beyond its three catalog
' strings.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports vb = Microsoft.VisualBasic
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess


Namespace EditForms.ImportSelectionProcess

	''' <summary>
	''' Load-only activity for the import selection edit data form; apart from the three catalog
	''' strings, its only override is the load step, and everything else comes from EditFormLoad.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
	 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner)), _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ImportSelectionEditDataForm (Load)")>  _
	Public NotInheritable Class ImportSelectionEditDataFormLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionEditDataFormData)
		
		''' <summary>
		''' Passes the provider and record ID straight to the client's LoadData and returns its
		''' result unchanged. The full namespace path is needed because the client class shares its
		''' simple name with the EditForm activity in this namespace.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionEditDataFormData
			Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionEditDataForm.LoadData(provider, recordId)
		End Function
		
		''' <summary>
		''' Returns the same fixed name as ImportSelectionEditDataForm, so the Load activity and the
		''' combined activity both describe the one catalog spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Import Selection Edit Data Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edits an import selection process."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Import Selection Process"
			End Get
		End Property
	End Class
	
	''' <summary>
	''' Activity that writes workflow values into an ImportSelectionEditDataFormData object it is
	''' given, without loading or saving it.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ImportSelectionEditDataForm (Assign Values)")>  _
	Public NotInheritable Class ImportSelectionEditDataFormAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues (Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionEditDataFormData)
		
		''' <summary>
		''' Each argument here matches the form data field of the same name, and
		''' AssignValuesToFormData copies it into that field.
		''' </summary>
		Public Property NAME As InArgument(Of String)
		
		Public Property DESCRIPTION As InArgument(Of String)
		
		''' <summary>
		''' Nullable, so a bound expression can yield Nothing and clear the category on the form
		''' data.
		''' </summary>
		Public Property QUERYCATEGORYCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
		
		Public Property SITEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
		
		Public Property USEINQUERYDESIGNER As InArgument(Of Global.System.Nullable(Of Boolean))
		
		''' <summary>
		''' An argument with no Expression is skipped and the field keeps its loaded value; a bound
		''' argument always overwrites, even with Nothing. For example, with only SITEID bound to an
		''' expression yielding Nothing, fd.SITEID becomes Nothing while NAME, DESCRIPTION and the
		''' rest stay as loaded.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionEditDataFormData)
			If Me.NAME.Expression IsNot Nothing Then fd.NAME = Me.NAME.Get(context)
			If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			If Me.QUERYCATEGORYCODEID.Expression IsNot Nothing Then fd.QUERYCATEGORYCODEID = Me.QUERYCATEGORYCODEID.Get(context)
			If Me.SITEID.Expression IsNot Nothing Then fd.SITEID = Me.SITEID.Get(context)
			If Me.USEINQUERYDESIGNER.Expression IsNot Nothing Then fd.USEINQUERYDESIGNER = Me.USEINQUERYDESIGNER.Get(context)
		End Sub
	End Class
	
	''' <summary>
	''' Combined activity for the import selection edit data form that declares both the argument
	''' copying and the load step, so one activity covers what the separate Load and AssignValues
	''' activities do.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner)), _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportSelectionEditDataForm")>  _
	Public NotInheritable Class ImportSelectionEditDataForm
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionEditDataFormData)
		
		Public Property NAME As InArgument(Of String)
		
		Public Property DESCRIPTION As InArgument(Of String)
		
		Public Property QUERYCATEGORYCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
		
		Public Property SITEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
		
		Public Property USEINQUERYDESIGNER As InArgument(Of Global.System.Nullable(Of Boolean))
		
		''' <summary>
		''' Same per-field copy as in ImportSelectionEditDataFormAssignValues; a field added to or
		''' removed from the form data has to be handled in both methods to keep the two activities
		''' consistent.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionEditDataFormData)
			If Me.NAME.Expression IsNot Nothing Then fd.NAME = Me.NAME.Get(context)
			If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			If Me.QUERYCATEGORYCODEID.Expression IsNot Nothing Then fd.QUERYCATEGORYCODEID = Me.QUERYCATEGORYCODEID.Get(context)
			If Me.SITEID.Expression IsNot Nothing Then fd.SITEID = Me.SITEID.Get(context)
			If Me.USEINQUERYDESIGNER.Expression IsNot Nothing Then fd.USEINQUERYDESIGNER = Me.USEINQUERYDESIGNER.Get(context)
		End Sub
		
		''' <summary>
		''' Same delegation as ImportSelectionEditDataFormLoad; the fully qualified name resolves to
		''' the client class, not to this activity.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionEditDataFormData
			Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionEditDataForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Import Selection Edit Data Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edits an import selection process."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Import Selection Process"
			End Get
		End Property
	End Class
	
	''' <summary>
	''' Save activity typed on ImportSelectionProcessEditFormData, the file-import form, not the
	''' edit data form, so it pairs with the ImportSelectionProcessEditForm activities below; its
	''' saving behaviour is inherited from EditFormSave.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportSelectionProcessEditForm (Save)"), _
	 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>  _
	Public NotInheritable Class ImportSelectionProcessEditFormSave
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionProcessEditFormData)
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Import Selection Process Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edits an import selection process to import a new file."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Import Selection Process"
			End Get
		End Property
	End Class
	
	''' <summary>
	''' Load-only activity for the file-import form, built the same way as
	''' ImportSelectionEditDataFormLoad but on the other data type.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
	 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner)), _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ImportSelectionProcessEditForm (Load)")>  _
	Public NotInheritable Class ImportSelectionProcessEditFormLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionProcessEditFormData)
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionProcessEditFormData
			' The qualified name points at the client's ImportSelectionProcessEditForm, which has
			' the same simple name as the activity declared later in this namespace.
			Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionProcessEditForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Import Selection Process Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edits an import selection process to import a new file."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Import Selection Process"
			End Get
		End Property
	End Class
	
	''' <summary>
	''' Copies bound workflow values into an ImportSelectionProcessEditFormData object, following
	''' the same bound-only rule as the edit data form's AssignValues.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ImportSelectionProcessEditForm (Assign Values)")>  _
	Public NotInheritable Class ImportSelectionProcessEditFormAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues (Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionProcessEditFormData)
		
		''' <summary>
		''' FILE and FILENAME are separate arguments, so binding one does not change the other on
		''' the form data.
		''' </summary>
		Public Property FILE As InArgument(Of String)
		
		Public Property FILENAME As InArgument(Of String)
		
		Public Property IDFIELD As InArgument(Of String)
		
		''' <summary>
		''' Typed by the enumeration nested in the form data class and not nullable, so a bound
		''' expression always writes one of its members and cannot clear the field.
		''' </summary>
		Public Property IDTYPECODE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionProcessEditFormData.IDTYPECODEVALUES)
		
		''' <summary>
		''' Nullable, unlike IDTYPECODE, so a bound expression yielding Nothing clears this field.
		''' </summary>
		Public Property ALTERNATELOOKUPIDTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
		
		''' <summary>
		''' Unbound arguments leave their fields as they were; for example, binding only FILE and
		''' FILENAME replaces those two and keeps the loaded IDFIELD, IDTYPECODE and
		''' ALTERNATELOOKUPIDTYPECODEID.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionProcessEditFormData)
			If Me.FILE.Expression IsNot Nothing Then fd.FILE = Me.FILE.Get(context)
			If Me.FILENAME.Expression IsNot Nothing Then fd.FILENAME = Me.FILENAME.Get(context)
			If Me.IDFIELD.Expression IsNot Nothing Then fd.IDFIELD = Me.IDFIELD.Get(context)
			If Me.IDTYPECODE.Expression IsNot Nothing Then fd.IDTYPECODE = Me.IDTYPECODE.Get(context)
			If Me.ALTERNATELOOKUPIDTYPECODEID.Expression IsNot Nothing Then fd.ALTERNATELOOKUPIDTYPECODEID = Me.ALTERNATELOOKUPIDTYPECODEID.Get(context)
		End Sub
	End Class
	
	''' <summary>
	''' Combined activity for the file-import form that declares the same five arguments and copy
	''' logic as ImportSelectionProcessEditFormAssignValues plus the load step.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner)), _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportSelectionProcessEditForm")>  _
	Public NotInheritable Class ImportSelectionProcessEditForm
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionProcessEditFormData)
		
		Public Property FILE As InArgument(Of String)
		
		Public Property FILENAME As InArgument(Of String)
		
		Public Property IDFIELD As InArgument(Of String)
		
		Public Property IDTYPECODE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionProcessEditFormData.IDTYPECODEVALUES)
		
		Public Property ALTERNATELOOKUPIDTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
		
		''' <summary>
		''' Kept identical to the copy in ImportSelectionProcessEditFormAssignValues; changing one
		''' without the other makes the two activities fill the form data differently.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionProcessEditFormData)
			If Me.FILE.Expression IsNot Nothing Then fd.FILE = Me.FILE.Get(context)
			If Me.FILENAME.Expression IsNot Nothing Then fd.FILENAME = Me.FILENAME.Get(context)
			If Me.IDFIELD.Expression IsNot Nothing Then fd.IDFIELD = Me.IDFIELD.Get(context)
			If Me.IDTYPECODE.Expression IsNot Nothing Then fd.IDTYPECODE = Me.IDTYPECODE.Get(context)
			If Me.ALTERNATELOOKUPIDTYPECODEID.Expression IsNot Nothing Then fd.ALTERNATELOOKUPIDTYPECODEID = Me.ALTERNATELOOKUPIDTYPECODEID.Get(context)
		End Sub
		
		''' <summary>
		''' Returns the client's loaded data for recordId unchanged; the fully qualified name is
		''' required because this class shares the client's simple name.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionProcessEditFormData
			Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess.ImportSelectionProcessEditForm.LoadData(provider, recordId)
		End Function
		
		''' <summary>
		''' Same name, description and record type as the Save and Load activities for this form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Import Selection Process Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edits an import selection process to import a new file."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Import Selection Process"
			End Get
		End Property
	End Class
End Namespace
