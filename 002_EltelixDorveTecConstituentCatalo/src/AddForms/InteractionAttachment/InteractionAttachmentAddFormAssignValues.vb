Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionAttachment
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.Activities.Expressions

Namespace AddForms.InteractionAttachment

	''' <summary>
	''' Copies bound attachment arguments onto form data it is given. It neither loads nor saves the
	''' form. The same assignments appear in InteractionAttachmentAddForm, so keep the two lists
	''' alike.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionAttachmentAddForm (Assign Values)")>
	Public NotInheritable Class InteractionAttachmentAddFormAssignValues
		Inherits FormDataAssignValues(Of InteractionAttachmentAddFormData)

		''' <summary>
		''' Only arguments with a non-Nothing Expression overwrite a field, so unbound ones keep
		''' whatever the form data already held. A bound argument evaluating to Nothing clears its
		''' field.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As InteractionAttachmentAddFormData)

			If Me.TITLE.Expression IsNot Nothing Then fd.TITLE = Me.TITLE.Get(context)
			If Me.DATEENTERED.Expression IsNot Nothing Then fd.DATEENTERED = Me.DATEENTERED.Get(context)
			If Me.AUTHORID.Expression IsNot Nothing Then fd.AUTHORID = Me.AUTHORID.Get(context)
			' FILE and FILENAME are assigned independently. Binding only one leaves the other at
			' its prior value.
			If Me.FILE.Expression IsNot Nothing Then fd.FILE = Me.FILE.Get(context)
			If Me.FILENAME.Expression IsNot Nothing Then fd.FILENAME = Me.FILENAME.Get(context)
			If Me.ATTACHMENTTYPECODEID.Expression IsNot Nothing Then fd.ATTACHMENTTYPECODEID = Me.ATTACHMENTTYPECODEID.Get(context)

		End Sub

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


	End Class
End Namespace
