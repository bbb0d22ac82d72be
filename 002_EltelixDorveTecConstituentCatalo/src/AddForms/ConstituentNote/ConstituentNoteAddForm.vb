Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNote
Namespace AddForms.ConstituentNote
	''' <summary>
	''' The attributes give the workflow designer a toolbox icon, the label ConstituentNoteAddForm
	''' and AddFormDesigner as its design surface, while AddForm ties the sealed class to
	''' ConstituentNoteAddFormData.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNoteAddForm")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
	Public NotInheritable Class ConstituentNoteAddForm
	Inherits AddForm(Of ConstituentNoteAddFormData)

		''' <summary>
		''' Each argument matches a field of ConstituentNoteAddFormData by name and type; the date
		''' and Guid arguments are Nullable, so a bound expression can pass Nothing rather than a
		''' default value.
		''' </summary>
		Public Property TITLE As InArgument(Of System.String)
		Public Property DATEENTERED As InArgument(Of System.Nullable(Of DateTime))
		Public Property AUTHORID As InArgument(Of System.Nullable(Of Guid))
		Public Property NOTETYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property TEXTNOTE As InArgument(Of System.String)
		Public Property HTMLNOTE As InArgument(Of System.String)

		''' <summary>
		''' An argument with no expression keeps the loaded default. One bound to an expression that
		''' yields Nothing clears the field; for example, DATEENTERED bound to Nothing replaces any
		''' loaded date.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentNoteAddFormData)
			' The test is on Expression, not on the value, so an unbound field is skipped while a
			' bound one is copied even when it evaluates to Nothing or an empty string.
			If TITLE.Expression IsNot Nothing Then
				fd.TITLE = TITLE.Get(context)
			End If
			If DATEENTERED.Expression IsNot Nothing Then
				fd.DATEENTERED = DATEENTERED.Get(context)
			End If
			If AUTHORID.Expression IsNot Nothing Then
				fd.AUTHORID = AUTHORID.Get(context)
			End If
			If NOTETYPECODEID.Expression IsNot Nothing Then
				fd.NOTETYPECODEID = NOTETYPECODEID.Get(context)
			End If
			If TEXTNOTE.Expression IsNot Nothing Then
				fd.TEXTNOTE = TEXTNOTE.Get(context)
			End If
			If HTMLNOTE.Expression IsNot Nothing Then
				fd.HTMLNOTE = HTMLNOTE.Get(context)
			End If


		End Sub

		''' <summary>
		''' The load goes through the web API client's LoadData with the same provider, and its
		''' result is returned as is, with no argument applied at this step.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentNoteAddFormData
			' contextRecordId identifies the constituent the note is added to, because
			' CatalogSpecContextRecordType is "Constituent".
			Dim fd As ConstituentNoteAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNote.ConstituentNoteAddForm.LoadData(provider, contextRecordId)
			Return fd
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Note Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add a constituent note."
			End Get
		End Property

		''' <summary>
		''' The record type names what the form creates, a constituent note, while the context
		''' record type below names the record the note is attached to.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Note"
			End Get
		End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class
End Namespace
