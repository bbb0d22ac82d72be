' Save-side activity for ReportTaskAddData whose own code is only the fixed catalog spec text. All
' other behaviour comes from AddFormSave(Of ReportTaskAddData). It declares no arguments and no
' load or assignment code.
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

#Region "ReportTaskAdd (Save)"

''' <summary>
''' Sealed, so the spec text cannot be overridden again in a subclass.
''' </summary>
<CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ReportTaskAdd (Save)")> _
<Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class ReportTaskAddSave
	Inherits AddFormSave(Of ReportTaskAddData)

#Region "AddFormSpec Properties"
	''' <summary>
	''' The name, description and both record types match ReportTaskAdd and ReportTaskAddLoad
	''' character for character, including 'Report' as the context record type.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Report Task Add"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Creates a task for a given report."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Task"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Report"
		End Get
	End Property
#End Region

End Class

#End Region

End Namespace
