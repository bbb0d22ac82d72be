' Workflow activity that performs only the load step of the interaction attachment add form. It
' calls the same LoadData with the provider and context record id as the full add form activity
' does. It declares no input arguments and assigns no values, and it reports the same catalog
' specification strings.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionAttachment
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities
Imports System.CodeDom.Compiler

Namespace AddForms.InteractionAttachment

	''' <summary>
	'''  This dataform template is used to add an interaction attachment.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "InteractionAttachmentAddForm (Load)")> _
	<Designer(GetType(AddFormLoadDesigner))> _
	Public NotInheritable Class InteractionAttachmentAddFormLoad
		Inherits AddFormLoad(Of InteractionAttachmentAddFormData)


		''' <summary>
		''' The result is whatever LoadData returns for this context record, with nothing filled in
		''' afterwards by this class.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As InteractionAttachmentAddFormData

			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionAttachment.InteractionAttachmentAddForm.LoadData(provider, contextRecordId)
		End Function

#Region "Catalog Specifications"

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
		''' Returns Interaction, matching the full add form, so the load is keyed by an interaction
		''' record id.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Interaction"
			End Get
		End Property


#End Region

	End Class

End Namespace
