Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNote
Namespace AddForms.ConstituentNote
	''' <summary>
	''' Unlike ConstituentNoteAddForm, this activity inherits FormDataAssignValues and declares no
	''' load step or catalog spec; it only writes argument values into the
	''' ConstituentNoteAddFormData it is handed.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentNoteAddForm (Assign Values)")> _
	Public NotInheritable Class ConstituentNoteAddFormAssignValues
	Inherits FormDataAssignValues(Of ConstituentNoteAddFormData)

		''' <summary>
		''' These six arguments repeat those of ConstituentNoteAddForm with identical names and
		''' types, so each maps onto the same ConstituentNoteAddFormData field.
		''' </summary>
		Public Property TITLE As InArgument(Of System.String)
		Public Property DATEENTERED As InArgument(Of System.Nullable(Of DateTime))
		Public Property AUTHORID As InArgument(Of System.Nullable(Of Guid))
		Public Property NOTETYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property TEXTNOTE As InArgument(Of System.String)
		Public Property HTMLNOTE As InArgument(Of System.String)

		''' <summary>
		''' Only bound arguments overwrite fd. An unbound TEXTNOTE or HTMLNOTE leaves that field as
		''' loaded. Binding both sets both, since nothing here makes them exclusive.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentNoteAddFormData)
			' As in the add form, a bound argument whose expression yields Nothing still
			' overwrites the field, clearing a title or date that was set earlier.
			If TITLE.Expression IsNot Nothing Then
				fd.TITLE = TITLE.Get(context)
			End If
			' The date passes through unchanged; no range check or default is applied here, so a
			' bound Nothing stays Nothing.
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

	End Class
End Namespace
