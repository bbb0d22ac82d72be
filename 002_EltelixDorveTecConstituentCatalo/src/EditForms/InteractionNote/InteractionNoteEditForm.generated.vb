Option Strict Off
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports System.Runtime.CompilerServices
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.InteractionNote
		
	''' <summary>
	''' Loads an interaction note by record ID and writes the bound arguments below over the loaded
	''' data. The Load, Save and Assign Values classes in this file offer the same steps as separate
	''' activities.
	''' </summary>
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionNoteEditForm")> _
	Public NotInheritable Class InteractionNoteEditForm
		Inherits EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditFormData)
		''' <summary>
		''' Enter a descriptive title for the note
		''' </summary>
		''' <remarks></remarks>
		Public Property TITLE() As InArgument(Of String)
		''' <summary>
		''' Enter the date the title of the note was entered into CRM
		''' </summary>
		''' <remarks></remarks>
		Public Property DATEENTERED() As InArgument(Of System.Nullable(Of Date))
		''' <summary>
		''' Enter the author or transcriber of the note  Note:  This field should contain IDs for individuals affiliated with or organizations supported by your institution.  Use of unique identifiers called instance IDs is preferred.
		''' </summary>
		''' <remarks></remarks>
		Public Property AUTHORID() As InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' Choose the category or type of note, if available.  If several categories or types have been used, and you would like to group them by this variable for analysis, please join the tables and add additional codes as necessary. 
		''' </summary>
		''' <remarks></remarks>
		Public Property NOTETYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' Enter the note itself 
		''' </summary>
		''' <remarks></remarks>
		Public Property TEXTNOTE() As InArgument(Of String)
		''' <summary>
		''' Copies only arguments that have a bound expression. An unbound argument leaves the value
		''' LoadData put in fd, so a workflow can change one field and keep the rest. A bound
		''' expression that yields Nothing does write Nothing, which clears that field.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditFormData)
			If (Not (Me.TITLE.Expression) Is Nothing) Then
				fd.TITLE = Me.TITLE.Get(context)
			End If
			If (Not (Me.DATEENTERED.Expression) Is Nothing) Then
				fd.DATEENTERED = Me.DATEENTERED.Get(context)
			End If
			If (Not (Me.AUTHORID.Expression) Is Nothing) Then
				fd.AUTHORID = Me.AUTHORID.Get(context)
			End If
			If (Not (Me.NOTETYPECODEID.Expression) Is Nothing) Then
				fd.NOTETYPECODEID = Me.NOTETYPECODEID.Get(context)
			End If
			If (Not (Me.TEXTNOTE.Expression) Is Nothing) Then
				fd.TEXTNOTE = Me.TEXTNOTE.Get(context)
			End If
			Dim Value6 As System.Nullable(Of Date)
			Dim Value7 As System.Nullable(Of System.Guid)
		End Sub
		''' <summary>
		''' recordId is passed to LoadData unchanged. No exception is caught, so an error from
		''' LoadData propagates out of this method.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditFormData
			Dim fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditFormData
			fd = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditForm.LoadData(provider, recordId)
			Return fd
		End Function
		''' <summary>
		''' The name, description and record type are the same text in InteractionNoteEditForm and
		''' its Load and Save activities. Change them together so all three describe one form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Interaction Note Edit Form"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edit form for an interaction note."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Interaction Note"
			End Get
		End Property
	End Class

	''' <summary>
	''' Load-only activity. It returns the stored note for recordId and applies no workflow
	''' arguments.
	''' </summary>
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionNoteEditForm (Load)")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	Public NotInheritable Class InteractionNoteEditFormLoad
		Inherits EditFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditFormData)
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditFormData
			Dim fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditFormData
			fd = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditForm.LoadData(provider, recordId)
			Return fd
		End Function
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Interaction Note Edit Form"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edit form for an interaction note."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Interaction Note"
			End Get
		End Property
	End Class

	''' <summary>
	''' Declares no field arguments of its own. Setting fields is left to
	''' InteractionNoteEditFormAssignValues or another step.
	''' </summary>
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionNoteEditForm (Save)")> _
	Public NotInheritable Class InteractionNoteEditFormSave
		Inherits EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditFormData)
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Interaction Note Edit Form"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edit form for an interaction note."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Interaction Note"
			End Get
		End Property
	End Class

	''' <summary>
	''' Uses the same copying rule as InteractionNoteEditForm, but with no load. It only writes the
	''' bound arguments into the form data the base class hands it.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionNoteEditForm (Assign Values)")> _
	Public NotInheritable Class InteractionNoteEditFormAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditFormData)
		''' <summary>
		''' Enter a descriptive title for the note
		''' </summary>
		''' <remarks></remarks>
		Public Property TITLE() As InArgument(Of String)
		''' <summary>
		''' Enter the date the title of the note was entered into CRM
		''' </summary>
		''' <remarks></remarks>
		Public Property DATEENTERED() As InArgument(Of System.Nullable(Of Date))
		''' <summary>
		''' Enter the author or transcriber of the note  Note:  This field should contain IDs for individuals affiliated with or organizations supported by your institution.  Use of unique identifiers called instance IDs is preferred.
		''' </summary>
		''' <remarks></remarks>
		Public Property AUTHORID() As InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' Choose the category or type of note, if available.  If several categories or types have been used, and you would like to group them by this variable for analysis, please join the tables and add additional codes as necessary. 
		''' </summary>
		''' <remarks></remarks>
		Public Property NOTETYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' Enter the note itself 
		''' </summary>
		''' <remarks></remarks>
		Public Property TEXTNOTE() As InArgument(Of String)
		''' <summary>
		''' Keep this body in step with InteractionNoteEditForm.AssignValuesToFormData. Otherwise
		''' the combined and split activities fill in different fields.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditFormData)
			If (Not (Me.TITLE.Expression) Is Nothing) Then
				fd.TITLE = Me.TITLE.Get(context)
			End If
			If (Not (Me.DATEENTERED.Expression) Is Nothing) Then
				fd.DATEENTERED = Me.DATEENTERED.Get(context)
			End If
			If (Not (Me.AUTHORID.Expression) Is Nothing) Then
				fd.AUTHORID = Me.AUTHORID.Get(context)
			End If
			If (Not (Me.NOTETYPECODEID.Expression) Is Nothing) Then
				fd.NOTETYPECODEID = Me.NOTETYPECODEID.Get(context)
			End If
			If (Not (Me.TEXTNOTE.Expression) Is Nothing) Then
				fd.TEXTNOTE = Me.TEXTNOTE.Get(context)
			End If
			Dim Value6 As System.Nullable(Of Date)
			Dim Value7 As System.Nullable(Of System.Guid)
		End Sub
	End Class

	''' <summary>
	''' Works on InteractionNoteEditForm2Data, a different form data type from the other note
	''' activities. It is therefore not interchangeable with InteractionNoteEditFormSave.
	''' </summary>
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionNoteEditForm2 (Save)")> _
	Public NotInheritable Class InteractionNoteEditForm2Save
		Inherits EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditForm2Data)
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' Only the name differs from the first note form. The description and record type
				' are the same text.
				Return "Interaction Note Edit Form 2"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edit form for an interaction note."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Interaction Note"
			End Get
		End Property
	End Class

End Namespace
