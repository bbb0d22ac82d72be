Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAttachment
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Namespace AddForms.ConstituentAttachment
	''' <summary>
	''' Defines two workflow activities for the constituent attachment add form, both typed on
	''' ConstituentAttachmentAddFormData: a save activity and a load activity that fetches the
	''' form's starting data through the web API client. Each class reports the same four catalog
	''' strings for name, description, record type and context record type. These strings live
	''' separately in each class, so a change to one class must be copied to the other to keep them
	''' in step. The Designer and ActivityToolboxInfo attributes pick each activity's design surface
	''' and its toolbox icon and label.
	''' </summary>
	<Designer(GetType(AddFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAttachmentAddForm (Save)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentAttachmentAddFormSave
		Inherits AddFormSave(Of ConstituentAttachmentAddFormData)

		''' <summary>
		''' The save class overrides only these four metadata properties, so all of its other
		''' behaviour comes from AddFormSave.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Attachment Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to add a constituent attachment."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Attachment"
			End Get
		End Property

		''' <summary>
		''' The context record is a constituent, matching the load activity below.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property

	End Class
	''' <summary>
	''' This is the load counterpart of the save class above, and its four metadata properties
	''' return exactly the save class's strings.
	''' </summary>
	<Designer(GetType(AddFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentAttachmentAddForm (Load)"), GeneratedCode("BBMetalWeb", "2010.4.02.0")>  _
	Public NotInheritable Class ConstituentAttachmentAddFormLoad
		Inherits AddFormLoad(Of ConstituentAttachmentAddFormData)

		''' <summary>
		''' contextRecordId is passed straight to LoadData. Per CatalogSpecContextRecordType it
		''' refers to a constituent.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As System.String) As ConstituentAttachmentAddFormData
			' Hands off entirely to the shared LoadData call, using the provider the base class
			' passes in. Nothing here checks contextRecordId, so an empty or unknown id reaches
			' LoadData unchanged.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAttachment.ConstituentAttachmentAddForm.LoadData(provider, contextRecordId)
		End Function

		'CatalogSpecification implementation.
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Attachment Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to add a constituent attachment."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Attachment"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property

	End Class
End Namespace
