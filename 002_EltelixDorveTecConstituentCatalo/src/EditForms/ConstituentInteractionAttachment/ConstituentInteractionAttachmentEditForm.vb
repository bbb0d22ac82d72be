' Workflow activity for editing a constituent interaction attachment. ExecuteDataFormLoad fetches
' the record's form data through the web API client, and AssignValuesToFormData overlays onto a
' form data object any workflow arguments that are bound. The eight InArgument properties mirror
' same-named fields of ConstituentInteractionAttachmentEditFormData. The catalog properties return
' fixed strings identical to those of the separate Load activity.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionAttachment

Namespace EditForms.ConstituentInteractionAttachment
	
	<Designer(GetType(EditFormDesigner))> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionAttachmentEditForm")> _
	Public NotInheritable Class ConstituentInteractionAttachmentEditForm
		Inherits EditForm(Of ConstituentInteractionAttachmentEditFormData)
		
		
		''' <summary>
		''' AssignValuesToFormData skips arguments that are not bound, so only the fields a workflow
		''' author binds are changed.
		''' </summary>
		Public Property TITLE As InArgument(Of String)
		
		
		Public Property DATEENTERED As InArgument(Of Date?)
		
		
		Public Property AUTHORID As InArgument(Of Guid?)
		
		
		Public Property FILE As InArgument(Of Byte())
		
		
		Public Property FILENAME As InArgument(Of String)
		
		
		Public Property DISPLAYEDFILENAME As InArgument(Of String)
		
		
		Public Property FILECHANGED As InArgument(Of Boolean?)
		
		
		Public Property ATTACHMENTTYPECODEID As InArgument(Of Guid?)
		
		
		''' <summary>
		''' The test is on Expression, not on the evaluated value. A bound argument that evaluates
		''' to Nothing still overwrites its field, while an unbound one leaves it alone. For
		''' example, binding only TITLE to "Follow-up" changes fd.TITLE and keeps the other seven
		''' fields as they were.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentInteractionAttachmentEditFormData)
			If Me.TITLE.Expression IsNot Nothing Then fd.TITLE = Me.TITLE.Get(context)
			If Me.DATEENTERED.Expression IsNot Nothing Then fd.DATEENTERED = Me.DATEENTERED.Get(context)
			If Me.AUTHORID.Expression IsNot Nothing Then fd.AUTHORID = Me.AUTHORID.Get(context)
			If Me.FILE.Expression IsNot Nothing Then fd.FILE = Me.FILE.Get(context)
			If Me.FILENAME.Expression IsNot Nothing Then fd.FILENAME = Me.FILENAME.Get(context)
			If Me.DISPLAYEDFILENAME.Expression IsNot Nothing Then fd.DISPLAYEDFILENAME = Me.DISPLAYEDFILENAME.Get(context)
			If Me.FILECHANGED.Expression IsNot Nothing Then fd.FILECHANGED = Me.FILECHANGED.Get(context)
			If Me.ATTACHMENTTYPECODEID.Expression IsNot Nothing Then fd.ATTACHMENTTYPECODEID = Me.ATTACHMENTTYPECODEID.Get(context)
		End Sub
		
		''' <summary>
		''' Delegates entirely to the web API client's shared LoadData, passing the provider and
		''' record ID through and returning its result unchanged.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentInteractionAttachmentEditFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionAttachment.ConstituentInteractionAttachmentEditForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Interaction Attachment Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is for editing a given constituent interaction attachment."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Interaction Attachment"
			End Get
		End Property
	End Class
End Namespace
