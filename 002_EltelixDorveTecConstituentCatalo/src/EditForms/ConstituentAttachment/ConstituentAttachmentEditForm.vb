' Workflow activity that edits a constituent attachment record: it loads the record's form data
' through the web service provider, then overwrites fields with whichever of its eight input
' arguments are bound in the workflow. Unbound arguments leave the loaded values as they are, so a
' workflow can change just the title without touching the file contents. The catalog name,
' description and record type match those of the separate Load and Save activities for the same
' form.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAttachment

Namespace EditForms.ConstituentAttachment

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAttachmentEditForm")> _
	Public NotInheritable Class ConstituentAttachmentEditForm
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of ConstituentAttachmentEditFormData)

		''' <summary>
		''' Each input argument maps one-to-one onto the form data field of the same name and is
		''' read only in AssignValuesToFormData.
		''' </summary>
		Public Property TITLE As System.Activities.InArgument(Of String)

		Public Property DATEENTERED As System.Activities.InArgument(Of System.Nullable(Of Date))

		Public Property AUTHORID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property ATTACHMENTTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property FILE As System.Activities.InArgument(Of Byte())

		Public Property FILENAME As System.Activities.InArgument(Of String)

		Public Property DISPLAYEDFILENAME As System.Activities.InArgument(Of String)

		''' <summary>
		''' FILECHANGED is checked independently of FILE and FILENAME, so binding a new FILE leaves
		''' this flag at its loaded value unless it is bound too.
		''' </summary>
		Public Property FILECHANGED As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAttachment.ConstituentAttachmentEditFormData)

			' An argument counts as bound when it has an expression; one bound to an expression
			' that yields Nothing still writes Nothing, clearing the loaded TITLE, while an
			' unbound one skips the write.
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

			If Not Me.FILECHANGED.Expression Is Nothing Then
				fd.FILECHANGED = Me.FILECHANGED.Get(context)
			End If


		End Sub

		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As ConstituentAttachmentEditFormData

			' Fully qualified because this activity shares its short name with the client class
			' whose shared LoadData fetches the record by recordId.
			Dim d As ConstituentAttachmentEditFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAttachment.ConstituentAttachmentEditForm.LoadData(provider, recordId)

			Return d
		End Function

		Public Overrides Readonly Property CatalogSpecName As String
			Get
				Return "Constituent Attachment Edit Form"
			End Get

		End Property

		Public Overrides Readonly Property CatalogSpecDescription As String
			Get
				Return "This form is for editing a given constituent attachment."
			End Get

		End Property

		Public Overrides Readonly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Attachment"
			End Get

		End Property

	End Class

End Namespace
