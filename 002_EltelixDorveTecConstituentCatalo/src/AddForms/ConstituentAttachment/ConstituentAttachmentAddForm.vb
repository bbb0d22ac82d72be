' Workflow activity for adding a constituent attachment through the web API client.
' ExecuteDataFormLoad obtains the form data by delegating to the client's LoadData.
' AssignValuesToFormData writes the six workflow arguments onto a form data object, skipping any
' argument that has no expression. The CatalogSpec properties return fixed strings that name the
' form and its record types.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAttachment
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.ComponentModel

Namespace AddForms.ConstituentAttachment
	<GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAttachmentAddForm"), Designer(GetType(AddFormDesigner))> _
	Public NotInheritable Class ConstituentAttachmentAddForm
		Inherits AddForm(Of ConstituentAttachmentAddFormData)

		''' <summary>
		''' Each argument is named and typed after the form data field it fills. Dates and GUIDs are
		''' nullable, so a bound expression can yield no value.
		''' </summary>
		Public Property TITLE As InArgument(Of String)
		Public Property DATEENTERED As InArgument(Of Date?)
		Public Property AUTHORID As InArgument(Of Guid?)
		Public Property ATTACHMENTTYPECODEID As InArgument(Of Guid?)
		Public Property FILE As InArgument(Of Byte())
		Public Property FILENAME As InArgument(Of String)

		''' <summary>
		''' Suppose TITLE is bound to "Scan" and FILE is left unbound: fd.TITLE becomes "Scan" while
		''' fd.FILE keeps its earlier value. A bound expression that evaluates to Nothing still
		''' overwrites its field with Nothing.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAttachment.ConstituentAttachmentAddFormData)
			If TITLE.Expression IsNot Nothing Then
				fd.TITLE = TITLE.Get(context)
			End If
			If DATEENTERED.Expression IsNot Nothing Then
				fd.DATEENTERED = DATEENTERED.Get(context)
			End If
			If AUTHORID.Expression IsNot Nothing Then
				fd.AUTHORID = AUTHORID.Get(context)
			End If
			If ATTACHMENTTYPECODEID.Expression IsNot Nothing Then
				fd.ATTACHMENTTYPECODEID = ATTACHMENTTYPECODEID.Get(context)
			End If
			If FILE.Expression IsNot Nothing Then
				fd.FILE = FILE.Get(context)
			End If
			If FILENAME.Expression IsNot Nothing Then
				fd.FILENAME = FILENAME.Get(context)
			End If
		End Sub

		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentAttachmentAddFormData
			' Adds no defaults of its own; the result is whatever LoadData returns for this
			' provider and contextRecordId.
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAttachment.ConstituentAttachmentAddForm.LoadData(provider, contextRecordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Attachment Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add a constituent attachment."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Attachment"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
End Namespace
