' Exposes the interaction attachment edit form to workflows as two activities. The assign-values
' activity copies workflow arguments onto a form data object it is given. The full edit-form
' activity does the same copy and also loads the form data for a record id through the web API
' client. Both use one rule: an argument writes to its field only when an expression is bound to
' it.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionAttachment
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace EditForms.InteractionAttachment

	''' <summary>
	''' Workflow activity that only writes values into an InteractionAttachmentEditFormData it is
	''' handed; it neither loads nor saves.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionAttachmentEditForm (Assign Values)")> _
	Public NotInheritable Class InteractionAttachmentEditFormAssignValues
		Inherits FormDataAssignValues(Of InteractionAttachmentEditFormData)

		Public Property TITLE() As InArgument(Of String)

		Public Property DATEENTERED() As InArgument(Of System.Nullable(Of Date))

		Public Property AUTHORID() As InArgument(Of System.Nullable(Of Guid))

		Public Property FILE() As InArgument(Of Byte())

		Public Property FILENAME() As InArgument(Of String)

		Public Property DISPLAYEDFILENAME() As InArgument(Of String)

		Public Property FILECHANGED() As InArgument(Of System.Nullable(Of Boolean))

		Public Property ATTACHMENTTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

		''' <summary>
		''' If an argument has no expression bound, its field on fd is left as it was, so values
		''' already there (for example loaded ones) survive. If an expression is bound, its result
		''' is written even when that result is Nothing, which clears nullable fields and FILE. A
		''' new form field needs a property and a matching block both here and in
		''' InteractionAttachmentEditForm.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As InteractionAttachmentEditFormData)

			' Testing Expression rather than the evaluated value is what keeps an unbound TITLE
			' from blanking an existing title.
			If TITLE.Expression IsNot Nothing Then
				fd.TITLE = TITLE.Get(context)
			End If

			If DATEENTERED.Expression IsNot Nothing Then
				fd.DATEENTERED = DATEENTERED.Get(context)
			End If

			If AUTHORID.Expression IsNot Nothing Then
				fd.AUTHORID = AUTHORID.Get(context)
			End If

			If FILE.Expression IsNot Nothing Then
				fd.FILE = FILE.Get(context)
			End If

			If FILENAME.Expression IsNot Nothing Then
				fd.FILENAME = FILENAME.Get(context)
			End If

			If DISPLAYEDFILENAME.Expression IsNot Nothing Then
				fd.DISPLAYEDFILENAME = DISPLAYEDFILENAME.Get(context)
			End If

			If FILECHANGED.Expression IsNot Nothing Then
				fd.FILECHANGED = FILECHANGED.Get(context)
			End If

			If ATTACHMENTTYPECODEID.Expression IsNot Nothing Then
				fd.ATTACHMENTTYPECODEID = ATTACHMENTTYPECODEID.Get(context)
			End If

		End Sub

	End Class

	''' <summary>
	''' Combined activity that loads the existing record and assigns argument values. Its arguments
	''' and assign logic repeat InteractionAttachmentEditFormAssignValues, so keep the two in step.
	''' </summary>
	<Designer(GetType(EditFormDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionAttachmentEditForm")> _
	Public NotInheritable Class InteractionAttachmentEditForm
		Inherits EditForm(Of InteractionAttachmentEditFormData)

		Public Property TITLE() As InArgument(Of String)

		Public Property DATEENTERED() As InArgument(Of System.Nullable(Of Date))

		Public Property AUTHORID() As InArgument(Of System.Nullable(Of Guid))

		Public Property FILE() As InArgument(Of Byte())

		Public Property FILENAME() As InArgument(Of String)

		Public Property DISPLAYEDFILENAME() As InArgument(Of String)

		Public Property FILECHANGED() As InArgument(Of System.Nullable(Of Boolean))

		Public Property ATTACHMENTTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As InteractionAttachmentEditFormData)

			If TITLE.Expression IsNot Nothing Then
				fd.TITLE = TITLE.Get(context)
			End If

			If DATEENTERED.Expression IsNot Nothing Then
				fd.DATEENTERED = DATEENTERED.Get(context)
			End If

			If AUTHORID.Expression IsNot Nothing Then
				fd.AUTHORID = AUTHORID.Get(context)
			End If

			If FILE.Expression IsNot Nothing Then
				fd.FILE = FILE.Get(context)
			End If

			If FILENAME.Expression IsNot Nothing Then
				fd.FILENAME = FILENAME.Get(context)
			End If

			If DISPLAYEDFILENAME.Expression IsNot Nothing Then
				fd.DISPLAYEDFILENAME = DISPLAYEDFILENAME.Get(context)
			End If

			If FILECHANGED.Expression IsNot Nothing Then
				fd.FILECHANGED = FILECHANGED.Get(context)
			End If

			If ATTACHMENTTYPECODEID.Expression IsNot Nothing Then
				fd.ATTACHMENTTYPECODEID = ATTACHMENTTYPECODEID.Get(context)
			End If

		End Sub

		''' <summary>
		''' Passes provider and recordId unchanged to the web API client's LoadData; the workflow
		''' context is not used.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As InteractionAttachmentEditFormData

			' The Global qualification is required because, inside this class, the bare name
			' InteractionAttachmentEditForm resolves to this activity and not to the client form
			' that defines LoadData.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionAttachment.InteractionAttachmentEditForm.LoadData(provider, recordId)

		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Interaction Attachment Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is for editing a given interaction attachment."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Interaction Attachment"
			End Get
		End Property

	End Class

End Namespace
