' Save-side activity for TaskAddFormData whose own code is only the fixed catalog spec text. It
' declares no arguments and no load or assignment code. All other behaviour comes from
' AddFormSave(Of TaskAddFormData).
#Region "Imports"

Imports Microsoft.VisualBasic
Imports System
Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task
Imports System.ComponentModel

#End Region

Namespace AddForms.Task

#Region "Task Add Form (Save)"

<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "TaskAddForm (Save)")> _
<Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class TaskAddFormSave
	Inherits AddFormSave(Of TaskAddFormData)

#Region "AddFormSpec Properties"
	''' <summary>
	''' These four values match TaskAddForm and TaskAddFormLoad, including the empty context record
	''' type, so an edit needs to be made in all three.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Task Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Adds a task to the system"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Task"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return ""
		End Get
	End Property
#End Region

End Class

#End Region

End Namespace
