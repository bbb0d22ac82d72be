' Workflow activity that adds an interaction attachment, loading its form data and filling it from
' workflow arguments. ExecuteDataFormLoad gets its form data from the web client's
' InteractionAttachmentAddForm.LoadData, passing along the provider and the context record id.
' AssignValuesToFormData then writes into a given form data object only those arguments that have
' an expression bound. The catalog specification properties return fixed text that names the form
' and its record types.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionAttachment
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports System.Activities
Imports System.CodeDom.Compiler

Namespace AddForms.InteractionAttachment
	''' <summary>
	'''  This dataform template is used to add an interaction attachment.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionAttachmentAddForm")> _
	<Designer(GetType(AddFormDesigner))> _
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionAttachmentAddForm
		Inherits AddForm(Of InteractionAttachmentAddFormData)


#Region "Properties"

		''' <summary>
		''' The title to associate with the attachment entry.
		''' </summary>
		Public Property TITLE As InArgument(Of String)

		''' <summary>
		''' The date that the attachment has been entered.
		''' </summary>
		Public Property DATEENTERED As InArgument(Of Nullable(Of Date))

		''' <summary>
		''' The author of the attached entry.
		''' </summary>
		Public Property AUTHORID As InArgument(Of Nullable(Of System.Guid))

		''' <summary>
		''' Gets or sets the file byte array.
		''' </summary>
		Public Property FILE As InArgument(Of Byte())

		''' <summary>
		''' The name of the file.
		''' </summary>
		Public Property FILENAME As InArgument(Of String)

		''' <summary>
		''' The attachment type
		''' </summary>
		Public Property ATTACHMENTTYPECODEID As InArgument(Of Nullable(Of System.Guid))

#End Region


		''' <summary>
		''' An argument is copied only when its Expression is set, so an argument left unbound in
		''' the designer keeps whatever value fd already holds. A bound argument that evaluates to
		''' Nothing does overwrite the existing value.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As InteractionAttachmentAddFormData)

			If Me.TITLE.Expression IsNot Nothing Then fd.TITLE = Me.TITLE.Get(context)
			If Me.DATEENTERED.Expression IsNot Nothing Then fd.DATEENTERED = Me.DATEENTERED.Get(context)
			If Me.AUTHORID.Expression IsNot Nothing Then fd.AUTHORID = Me.AUTHORID.Get(context)
			If Me.FILE.Expression IsNot Nothing Then fd.FILE = Me.FILE.Get(context)
			If Me.FILENAME.Expression IsNot Nothing Then fd.FILENAME = Me.FILENAME.Get(context)
			If Me.ATTACHMENTTYPECODEID.Expression IsNot Nothing Then fd.ATTACHMENTTYPECODEID = Me.ATTACHMENTTYPECODEID.Get(context)
		End Sub

		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As InteractionAttachmentAddFormData
			' The context record id is passed through unchanged to LoadData. The context record
			' type declared below is Interaction, so this id names the interaction that the
			' attachment is added to.
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionAttachment.InteractionAttachmentAddForm.LoadData(provider, contextRecordId)
		End Function

#Region "Catalog Specifications"

		''' <summary>
		''' These four catalog strings are identical to the ones returned by the Load and Save
		''' activities for the same form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Interaction Attachment Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add an interaction attachment."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Interaction Attachment"
			End Get
		End Property


		''' <summary>
		''' Unlike the batch row commit form, which returns an empty string here, this form names
		''' Interaction as its context record. That is why contextRecordId is forwarded when
		''' loading.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Interaction"
			End Get
		End Property

#End Region

	End Class
End Namespace
