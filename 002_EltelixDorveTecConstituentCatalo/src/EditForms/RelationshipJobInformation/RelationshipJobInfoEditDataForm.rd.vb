Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.UIModeling.Core
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports BBF = Eltelix.DorveTec.WebAPIExtensionMethods
Imports BBFS = Eltelix.DorveTec.ServerExtensions

Namespace EditForms.RelationshipJobInformation

	''' <summary>
	''' Declares no arguments and overrides only catalog text, so all load and save behaviour comes
	''' from EditFormSave.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipJobInfoEditDataForm (Save)")> _
	<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
	Public NotInheritable Class RelationshipJobInfoEditDataFormSave
		Inherits EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipJobInformation.RelationshipJobInfoEditDataFormData)


		''' <summary>
		''' Name, description and record type are identical to the Load activity below; change both
		''' together.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Relationship Job Info Edit Data Form"
			End Get
		End Property

		''' <summary>
		''' Like the name, this text is a constant literal, so every instance of the Save activity
		''' reports the same description whatever data it handles.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to edit relationship job information."
			End Get
		End Property

		''' <summary>
		''' The record type is a fixed string and is not read from the data type, so renaming the
		''' record type elsewhere will not change what this returns.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Relationship Job Information"
			End Get
		End Property
	End Class

	''' <summary>
	''' Both activities in this namespace are built on the same generic argument,
	''' RelationshipJobInfoEditDataFormData, so the object this Load activity returns has the type
	''' the Save activity is typed on.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipJobInfoEditDataForm (Load)")> _
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
	Public NotInheritable Class RelationshipJobInfoEditDataFormLoad
		Inherits EditFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipJobInformation.RelationshipJobInfoEditDataFormData)

		''' <summary>
		''' Passes recordId straight through, and no check for an empty or missing ID is made here.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipJobInformation.RelationshipJobInfoEditDataFormData

			' The whole result is the return value of the shared LoadData method of the client
			' form class, called with the provider and record ID received here; the context
			' argument is not used.
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipJobInformation.RelationshipJobInfoEditDataForm.LoadData(provider, recordId)

		End Function
#Region "Catalog Documentation Overrides"

		''' <summary>
		''' These three catalog overrides repeat the Save activity's literals; if only one copy is
		''' edited, the two activities show different catalog text for the same form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Relationship Job Info Edit Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				' Returned unchanged on every read, with no formatting or localisation applied.
				Return "This form is used to edit relationship job information."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Relationship Job Information"
			End Get
		End Property


#End Region
	End Class
End Namespace
