Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.ComponentModel.Composition
Imports System.Workflow.Activities
Imports System.Workflow.Runtime
Imports System.Workflow.ComponentModel
Imports System.Workflow.ComponentModel.Design
Imports System.Workflow.ComponentModel.Compiler
Imports System.ComponentModel.Composition.Hosting
Imports Microsoft.VisualBasic
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.OrganizationInformation
	''' <summary>
	''' Workflow activity that saves organization information through
	''' OrganizationInformationEditDataFormData. Apart from the three catalog strings below, all
	''' behaviour comes from EditFormSave, and EditFormSaveDesigner provides its design-time
	''' support.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationInformationEditDataForm (Save)")> _
	<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
	Public NotInheritable Class OrganizationInformationEditDataFormSave
		Inherits EditFormSave(Of WebApiClient.EditForms.OrganizationInformation.OrganizationInformationEditDataFormData)

		''' <summary>
		''' These strings repeat those in OrganizationInformationEditDataFormLoad word for word;
		''' change both together.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' A constant literal, so every instance returns the same name. It matches the file
				' path's "EditDataForm" wording rather than the shorter "EditForm" used by other
				' forms.
				Return "Organization Information Edit Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				' Unlike the KPI form's description, this one is a verb phrase with no final
				' period. Any code comparing descriptions must match it exactly as written.
				Return "Edits organization information"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' A fixed record type string. It is the same text as the form name minus its "Edit
				' Data Form" ending, so keep the two aligned if either changes.
				Return "Organization Information"
			End Get
		End Property

	End Class

End Namespace
