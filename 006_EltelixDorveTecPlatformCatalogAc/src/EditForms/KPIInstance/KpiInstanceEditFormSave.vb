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

Namespace EditForms.KPIInstance
	''' <summary>
	''' Workflow activity that saves a KPI instance edit form. It is typed to
	''' KpiInstanceEditFormData and adds nothing but the three fixed catalog strings below. All save
	''' behaviour comes from EditFormSave, and EditFormSaveDesigner provides its design-time
	''' surface.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "KpiInstanceEditForm (Save)")> _
	<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
	Public NotInheritable Class KpiInstanceEditFormSave
		Inherits EditFormSave(Of WebApiClient.EditForms.KPIInstance.KpiInstanceEditFormData)

		''' <summary>
		''' These three strings are identical to those in KpiInstanceEditFormLoad and
		''' KpiInstanceEditForm, so a change to one should be made in all three.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' A fixed literal, so every instance reports the same name and nothing set at
				' design time can change it.
				Return "Kpi Instance Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				' Plain descriptive text; unlike the name, the summary above is the only thing
				' that ties it to the matching strings in the other two classes.
				Return "Data form for editing a kpi instance."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' The record type is spelled "KPI Instance", capitalised differently from "Kpi" in
				' the name above, so a search for one spelling will not find the other.
				Return "KPI Instance"
			End Get
		End Property

	End Class

End Namespace
