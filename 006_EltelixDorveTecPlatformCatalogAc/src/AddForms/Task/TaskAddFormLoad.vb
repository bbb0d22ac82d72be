' Activity that only loads TaskAddFormData. ExecuteDataFormLoad calls the web API client's
' TaskAddForm.LoadData with the provider alone and returns the result unchanged, so the
' contextRecordId it receives has no effect on the data. Setting fields needs a separate step such
' as TaskAddFormAssignValues.
#Region "Imports"

Imports Microsoft.VisualBasic
Imports System

Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel

#End Region

Namespace AddForms.Task

#Region "Task Add Form (Load)"

''' <summary>
''' Inherits AddFormLoad, so it supplies only the load call and the spec text.
''' </summary>
<CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "TaskAddForm (Load)")> _
<Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class TaskAddFormLoad
	Inherits AddFormLoad(Of TaskAddFormData)

#Region "Execute DataFormLoad Method to load TaskAddFormData"
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As TaskAddFormData
		' The Global prefix avoids binding to the TaskAddForm activity class in this namespace.
		Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task.TaskAddForm.LoadData(provider)
	End Function
#End Region

#Region "AddFormSpec Properties"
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

	''' <summary>
	''' Empty, matching TaskAddForm and TaskAddFormSave.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return ""
		End Get
	End Property
#End Region

End Class

#End Region

End Namespace
