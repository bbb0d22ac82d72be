' Splits the attachment edit into standalone steps. ConstituentInteractionAttachmentEditFormLoad
' fetches form data for a record ID, and ConstituentInteractionAttachmentEditFormAssignValues
' overlays bound workflow arguments onto a form data object. Both work on
' ConstituentInteractionAttachmentEditFormData, so the object the Load step returns is the type
' the Assign Values step updates. Their load call and per-field assignment match those of the
' combined ConstituentInteractionAttachmentEditForm activity.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionAttachment

Namespace EditForms.ConstituentInteractionAttachment
	
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentInteractionAttachmentEditForm (Load)")> _
	<Designer(GetType(EditFormLoadDesigner))> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	Public NotInheritable Class ConstituentInteractionAttachmentEditFormLoad
		Inherits EditFormLoad(Of ConstituentInteractionAttachmentEditFormData)
		
		''' <summary>
		''' Makes the same call as the combined activity's ExecuteDataFormLoad: the client's
		''' LoadData gets the provider and record ID, and its result is returned as is.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentInteractionAttachmentEditFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionAttachment.ConstituentInteractionAttachmentEditForm.LoadData(provider, recordId)
		End Function
		
		''' <summary>
		''' Returns the same name, description and record type strings as the combined edit form
		''' activity.
		''' </summary>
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
	
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInteractionAttachmentEditForm (Assign Values)")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentInteractionAttachmentEditFormAssignValues
		Inherits FormDataAssignValues(Of ConstituentInteractionAttachmentEditFormData)
		
		
		Public Property TITLE As InArgument(Of String)
		
		
		Public Property DATEENTERED As InArgument(Of Date?)
		
		
		Public Property AUTHORID As InArgument(Of Guid?)
		
		
		Public Property FILE As InArgument(Of Byte())
		
		
		Public Property FILENAME As InArgument(Of String)
		
		
		Public Property DISPLAYEDFILENAME As InArgument(Of String)
		
		
		Public Property FILECHANGED As InArgument(Of Boolean?)
		
		
		Public Property ATTACHMENTTYPECODEID As InArgument(Of Guid?)
		
		
		''' <summary>
		''' Copies an argument only when its Expression is set, so unbound arguments leave fd's
		''' current values in place. An argument bound to an expression yielding Nothing clears its
		''' field. With only FILECHANGED bound to True, fd.FILECHANGED becomes True and the other
		''' seven fields are unchanged.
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
		
	End Class
End Namespace
