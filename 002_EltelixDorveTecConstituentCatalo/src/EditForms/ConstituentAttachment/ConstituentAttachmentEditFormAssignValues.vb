' Workflow activity that applies bound input arguments to an existing constituent attachment form
' data object rather than loading one itself, so it can adjust form data obtained elsewhere in the
' workflow. Its argument list and copy rules are the same as those of the edit form activity.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAttachment

Namespace EditForms.ConstituentAttachment

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentAttachmentEditForm (Assign Values)")> _
	Public NotInheritable Class ConstituentAttachmentEditFormAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentAttachmentEditFormData)

		''' <summary>
		''' Same eight arguments as the edit form activity; they must stay in step with the form
		''' data fields, since each is written to the field of the same name.
		''' </summary>
		Public Property TITLE As System.Activities.InArgument(Of String)

		Public Property DATEENTERED As System.Activities.InArgument(Of System.Nullable(Of Date))

		Public Property AUTHORID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property ATTACHMENTTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property FILE As System.Activities.InArgument(Of Byte())

		Public Property FILENAME As System.Activities.InArgument(Of String)

		Public Property DISPLAYEDFILENAME As System.Activities.InArgument(Of String)

		Public Property FILECHANGED As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentAttachmentEditFormData)

			' Only arguments that have an expression are copied; for example, with just
			' DATEENTERED and AUTHORID bound, the other six fields keep whatever values the
			' incoming form data already had.
			If Not Me.TITLE.Expression Is Nothing Then
				fd.TITLE = Me.TITLE.Get(context)
			End If

			If Not Me.DATEENTERED.Expression Is Nothing Then
				fd.DATEENTERED = Me.DATEENTERED.Get(context)
			End If

			If Not Me.AUTHORID.Expression Is Nothing Then
				fd.AUTHORID = Me.AUTHORID.Get(context)
			End If

			If Not Me.ATTACHMENTTYPECODEID.Expression Is Nothing Then
				fd.ATTACHMENTTYPECODEID = Me.ATTACHMENTTYPECODEID.Get(context)
			End If

			If Not Me.FILE.Expression Is Nothing Then
				fd.FILE = Me.FILE.Get(context)
			End If

			If Not Me.FILENAME.Expression Is Nothing Then
				fd.FILENAME = Me.FILENAME.Get(context)
			End If

			If Not Me.DISPLAYEDFILENAME.Expression Is Nothing Then
				fd.DISPLAYEDFILENAME = Me.DISPLAYEDFILENAME.Get(context)
			End If

			' FILECHANGED is not derived from FILE; it changes only when it is bound itself.
			If Not Me.FILECHANGED.Expression Is Nothing Then
				fd.FILECHANGED = Me.FILECHANGED.Get(context)
			End If


		End Sub
	End Class

End Namespace
