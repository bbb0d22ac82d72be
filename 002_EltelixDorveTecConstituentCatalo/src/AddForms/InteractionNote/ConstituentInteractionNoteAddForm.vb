' Defines workflow activities that let a workflow fill in and load the constituent interaction
' note add form and the plain interaction note add form. The assign-values activities copy each
' bound input argument onto an existing form data object. The combined add-form activities do the
' same copy and also fetch the form's starting data for a context record through the web API
' client's LoadData. The save and load activities add little beyond catalog metadata and, for
' load, that LoadData call. Copying happens argument by argument, so only arguments with an
' expression overwrite a field, and every other field keeps whatever the form data already held.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionNote

Namespace AddForms.InteractionNote
''' <summary>
''' Toolbox entry for the assign-only activity of the constituent interaction note form. This class
''' adds no load or save step of its own; it only fills a ConstituentInteractionNoteAddFormData it
''' is handed.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
 "ConstituentInteractionNoteAddForm (Assign Values)")> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionNoteAddFormAssignValues
	Inherits FormDataAssignValues(Of ConstituentInteractionNoteAddFormData)

	''' <summary>
	''' Each InArgument feeds the form data field of the same name. The nullable Date and Guid types
	''' let a bound expression yield Nothing, which is then written to the field.
	''' </summary>
	Public Property TITLE As System.Activities.InArgument(Of String)

	Public Property DATEENTERED As InArgument(Of DateTime?)

	Public Property AUTHORID As InArgument(Of Guid?)

	Public Property NOTETYPECODEID As InArgument(Of Guid?)

	Public Property TEXTNOTE As InArgument(Of String)

	Public Property HTMLNOTE As InArgument(Of String)

	''' <summary>
	''' Copies bound arguments onto fd field by field. An argument counts as bound only when its
	''' Expression is set; an unbound one is skipped, so the field keeps its prior value rather than
	''' being cleared. Example: with only TITLE bound to "Follow-up", fd.TITLE becomes "Follow-up"
	''' while DATEENTERED, AUTHORID and the rest stay as they were.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentInteractionNoteAddFormData)


		If TITLE.Expression IsNot Nothing Then
			fd.TITLE = Me.TITLE.Get(context)
		End If
		If DATEENTERED.Expression IsNot Nothing Then
			fd.DATEENTERED = Me.DATEENTERED.Get(context)
		End If
		If AUTHORID.Expression IsNot Nothing Then
			fd.AUTHORID = Me.AUTHORID.Get(context)
		End If
		If NOTETYPECODEID.Expression IsNot Nothing Then
			fd.NOTETYPECODEID = Me.NOTETYPECODEID.Get(context)
		End If
		If TEXTNOTE.Expression IsNot Nothing Then
			fd.TEXTNOTE = Me.TEXTNOTE.Get(context)
		End If
		' HTMLNOTE and TEXTNOTE are copied independently; binding one neither clears nor derives
		' the other.
		If HTMLNOTE.Expression IsNot Nothing Then
			fd.HTMLNOTE = Me.HTMLNOTE.Get(context)
		End If
	End Sub

End Class

''' <summary>
''' Combined activity for the constituent interaction note form: it loads the form's starting data
''' and assigns argument values onto it, shown with the general add-form designer.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
 "ConstituentInteractionNoteAddForm")> _
<Designer(GetType(AddFormDesigner))> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionNoteAddForm
	Inherits AddForm(Of ConstituentInteractionNoteAddFormData)

	Public Property TITLE As System.Activities.InArgument(Of String)

	Public Property DATEENTERED As InArgument(Of DateTime?)

	Public Property AUTHORID As InArgument(Of Guid?)

	Public Property NOTETYPECODEID As InArgument(Of Guid?)

	Public Property TEXTNOTE As InArgument(Of String)

	Public Property HTMLNOTE As InArgument(Of String)

	''' <summary>
	''' Same per-argument copy rule as the assign-only activity above. Each class lists the fields
	''' itself, so a field added to one must be added to the other.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentInteractionNoteAddFormData)

		If TITLE.Expression IsNot Nothing Then
			fd.TITLE = Me.TITLE.Get(context)
		End If
		If DATEENTERED.Expression IsNot Nothing Then
			fd.DATEENTERED = Me.DATEENTERED.Get(context)
		End If
		If AUTHORID.Expression IsNot Nothing Then
			fd.AUTHORID = Me.AUTHORID.Get(context)
		End If
		If NOTETYPECODEID.Expression IsNot Nothing Then
			fd.NOTETYPECODEID = Me.NOTETYPECODEID.Get(context)
		End If
		If TEXTNOTE.Expression IsNot Nothing Then
			fd.TEXTNOTE = Me.TEXTNOTE.Get(context)
		End If
		If HTMLNOTE.Expression IsNot Nothing Then
			fd.HTMLNOTE = Me.HTMLNOTE.Get(context)
		End If

	End Sub

	''' <summary>
	''' Fetches the initial form data for the given context record through the supplied web service
	''' provider.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentInteractionNoteAddFormData

		' The Global-qualified name is needed because inside this class the bare name
		' ConstituentInteractionNoteAddForm would resolve to this activity class, not to the web
		' API client class that has LoadData.
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionNote.ConstituentInteractionNoteAddForm.LoadData(provider, contextRecordId)

	End Function

	''' <summary>
	''' The CatalogSpec properties return fixed text naming the catalog spec this activity
	''' represents; they take no input and are the same for every instance.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Constituent Interaction Note Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Add dataform for constituent interaction notes."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Interaction Note"
		End Get
	End Property

	''' <summary>
	''' The context record is a constituent interaction, whereas the plain interaction note
	''' activities below report "Interaction".
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
		Get
			Return "Constituent Interaction"
		End Get
	End Property

End Class

End Namespace

Namespace AddForms.InteractionNote
''' <summary>
''' Save activity for the plain interaction note form. It overrides only the catalog metadata, so
''' all save behaviour comes from AddFormSave for InteractionNoteAddFormData.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
 "InteractionNoteAddForm (Save)")> _
 <DesignerAttribute(GetType(AddFormSaveDesigner))> _
 <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
 Public NotInheritable Class InteractionNoteAddFormSave
	Inherits AddFormSave(Of InteractionNoteAddFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Interaction Note Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Add dataform for interaction notes."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Interaction Note"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Interaction"
        End Get
    End Property
End Class

End Namespace

Namespace AddForms.InteractionNote
''' <summary>
''' Load-only activity for the plain interaction note form; its toolbox label marks it as the load
''' step.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "InteractionNoteAddForm (Load)"), _
 DesignerAttribute(GetType(AddFormLoadDesigner))> _
 <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
 Public NotInheritable Class InteractionNoteAddFormLoad
 Inherits AddFormLoad(Of InteractionNoteAddFormData)

    ''' <summary>
    ''' Returns the form data LoadData builds for contextRecordId using the given provider. The
    ''' Global qualification picks the web API client class over the activity of the same name in
    ''' this namespace.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As InteractionNoteAddFormData

        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionNote.InteractionNoteAddForm.LoadData(provider, contextRecordId)

    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Interaction Note Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Add dataform for interaction notes."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Interaction Note"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Interaction"
        End Get
    End Property

End Class

End Namespace

Namespace AddForms.InteractionNote
''' <summary>
''' Assign-only activity for the plain interaction note form; it mirrors the constituent variant but
''' writes into InteractionNoteAddFormData.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
            "InteractionNoteAddForm (Assign Values)")> _
Public NotInheritable Class InteractionNoteAddFormAssignValues
	Inherits FormDataAssignValues(Of InteractionNoteAddFormData)

	Public Property TITLE As System.Activities.InArgument(Of String)

	Public Property DATEENTERED As InArgument(Of DateTime?)

	Public Property AUTHORID As InArgument(Of Guid?)

	Public Property NOTETYPECODEID As InArgument(Of Guid?)

	Public Property TEXTNOTE As InArgument(Of String)

	Public Property HTMLNOTE As InArgument(Of String)

	''' <summary>
	''' Writes only arguments whose Expression is set and leaves the other fields of fd untouched,
	''' so it can follow a load step and change just a few fields.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As InteractionNoteAddFormData)


		If TITLE.Expression IsNot Nothing Then
			fd.TITLE = Me.TITLE.Get(context)
		End If
		If DATEENTERED.Expression IsNot Nothing Then
			fd.DATEENTERED = Me.DATEENTERED.Get(context)
		End If
		If AUTHORID.Expression IsNot Nothing Then
			fd.AUTHORID = Me.AUTHORID.Get(context)
		End If
		If NOTETYPECODEID.Expression IsNot Nothing Then
			fd.NOTETYPECODEID = Me.NOTETYPECODEID.Get(context)
		End If
		If TEXTNOTE.Expression IsNot Nothing Then
			fd.TEXTNOTE = Me.TEXTNOTE.Get(context)
		End If
		If HTMLNOTE.Expression IsNot Nothing Then
			fd.HTMLNOTE = Me.HTMLNOTE.Get(context)
		End If
	End Sub

End Class

End Namespace

Namespace AddForms.InteractionNote
''' <summary>
''' Combined load-and-assign activity for the plain interaction note form.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
 "InteractionNoteAddForm")> _
<Designer(GetType(AddFormDesigner))> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionNoteAddForm
	Inherits AddForm(Of InteractionNoteAddFormData)

	Public Property TITLE As System.Activities.InArgument(Of String)

	Public Property DATEENTERED As InArgument(Of DateTime?)

	Public Property AUTHORID As InArgument(Of Guid?)

	Public Property NOTETYPECODEID As InArgument(Of Guid?)

	Public Property TEXTNOTE As InArgument(Of String)

	Public Property HTMLNOTE As InArgument(Of String)

	''' <summary>
	''' Field list and skip rule match InteractionNoteAddFormAssignValues; changing the fields of
	''' one means changing both.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As InteractionNoteAddFormData)

		If TITLE.Expression IsNot Nothing Then
			fd.TITLE = Me.TITLE.Get(context)
		End If
		If DATEENTERED.Expression IsNot Nothing Then
			fd.DATEENTERED = Me.DATEENTERED.Get(context)
		End If
		If AUTHORID.Expression IsNot Nothing Then
			fd.AUTHORID = Me.AUTHORID.Get(context)
		End If
		If NOTETYPECODEID.Expression IsNot Nothing Then
			fd.NOTETYPECODEID = Me.NOTETYPECODEID.Get(context)
		End If
		If TEXTNOTE.Expression IsNot Nothing Then
			fd.TEXTNOTE = Me.TEXTNOTE.Get(context)
		End If
		If HTMLNOTE.Expression IsNot Nothing Then
			fd.HTMLNOTE = Me.HTMLNOTE.Get(context)
		End If

	End Sub

	''' <summary>
	''' Loads starting data for the interaction given by contextRecordId with the same LoadData call
	''' as InteractionNoteAddFormLoad.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As InteractionNoteAddFormData

		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionNote.InteractionNoteAddForm.LoadData(provider, contextRecordId)

	End Function

	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Interaction Note Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Add dataform for interaction notes."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Interaction Note"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
		Get
			' Reports "Interaction" as the context record type, the same as the save and load
			' activities for this form.
			Return "Interaction"
		End Get
	End Property


End Class

End Namespace
