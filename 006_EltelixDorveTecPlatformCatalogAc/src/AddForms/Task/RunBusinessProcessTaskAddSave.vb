' Save-side activity for RunBusinessProcessTaskAddData whose own code is only fixed catalog spec
' text. It has no arguments, load call or assignment code. Everything else comes from
' AddFormSave(Of RunBusinessProcessTaskAddData).
#Region "Imports"

Imports Microsoft.VisualBasic
Imports System
Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task

#End Region

Namespace AddForms.Task

#Region "Run Business Process Task Add (Save)"

''' <summary>
''' Sealed, so these spec values are final for this save activity.
''' </summary>
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RunBusinessProcessTaskAdd (Save)")> _
<Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class RunBusinessProcessTaskAddSave
	Inherits AddFormSave(Of RunBusinessProcessTaskAddData)

#Region "AddFormSpec Properties"
	''' <summary>
	''' Matches RunBusinessProcessTaskAdd and RunBusinessProcessTaskAddLoad exactly, including
	''' 'Business Process Parameter Set' as the context record type.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Run Business Process Task Add"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Creates a 'Run Business Process' task for the given business process parameter set ID and assigns it to the selected system roles"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Task"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Business Process Parameter Set"
		End Get
	End Property
#End Region

End Class

#End Region

End Namespace
