' Workflow activity for saving a correspondence process edit form. It overrides only the catalog
' metadata, so all of its saving behaviour is inherited unchanged from EditFormSave(Of
' CorrespondenceProcessEditFormData).
Imports System.ComponentModel
Imports System.Activities
Imports System.Activities.Validation
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CorrespondenceProcess

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceProcessEditForm (Save)")>
<Designer(GetType(EditFormSaveDesigner))>
Public NotInheritable Class CorrespondenceProcessEditFormSave
	Inherits EditFormSave(Of CorrespondenceProcessEditFormData)

	''' <summary>
	''' The name, description and record type match the Load activity's strings exactly, so both
	''' activities describe the same catalog spec.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Correspondence Process Edit Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Form for editing a new correspondence parameter set."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Correspondence Process"
		End Get
	End Property

End Class

End Namespace
