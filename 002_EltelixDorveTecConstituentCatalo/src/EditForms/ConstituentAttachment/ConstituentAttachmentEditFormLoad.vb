' Workflow activity that only loads constituent attachment form data for a record ID, leaving any
' changes to separate assign and save steps.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAttachment

Namespace EditForms.ConstituentAttachment

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentAttachmentEditForm (Load)")> _
	Public NotInheritable Class ConstituentAttachmentEditFormLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of ConstituentAttachmentEditFormData)

		''' <summary>
		''' Delegates straight to the client class's shared LoadData with the supplied provider and
		''' record ID and returns its result unchanged; nothing is cached or altered here.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As ConstituentAttachmentEditFormData

			Dim d As ConstituentAttachmentEditFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAttachment.ConstituentAttachmentEditForm.LoadData(provider, recordId)

			Return d
		End Function

		''' <summary>
		''' These three strings are identical to those in the edit form and save activities for this
		''' record type, so all three describe one catalog form.
		''' </summary>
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
