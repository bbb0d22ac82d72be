' Workflow activity that prepares RunBusinessProcessTaskAddData for a task whose context record is
' a business process parameter set. LoadData in the web API client gets the data from the provider
' and context record ID. A bound TASKSPECXML argument can then replace that one field.
' RunBusinessProcessTaskAddLoad, RunBusinessProcessTaskAddAssignValues and
' RunBusinessProcessTaskAddSave repeat the load step, the assignment step and the spec text
' separately.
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

#Region "Run Business Process Task Add"

''' <summary>
''' Sealed subclass of AddForm(Of RunBusinessProcessTaskAddData) with TASKSPECXML as its only
''' argument.
''' </summary>
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RunBusinessProcessTaskAdd")> _
<Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class RunBusinessProcessTaskAdd
	Inherits AddForm(Of RunBusinessProcessTaskAddData)

#Region "Arguments for FormData Properties"

	Public Property TASKSPECXML As InArgument(Of String)

#End Region

#Region "Assign values to RunBusinessProcessTaskAddData"
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RunBusinessProcessTaskAddData)

		' An unbound argument leaves fd.TASKSPECXML as it was. A bound expression is copied even
		' when it evaluates to Nothing.
		If (Me.TASKSPECXML.Expression IsNot Nothing) Then fd.TASKSPECXML = Me.TASKSPECXML.Get(context)

	End Sub
#End Region

#Region "Execute DataFormLoad Method to load RunBusinessProcessTaskAddData"
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As RunBusinessProcessTaskAddData
		' The Global-qualified name targets the web API client's RunBusinessProcessTaskAdd.
		' Unqualified, it would bind to this class.
		Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task.RunBusinessProcessTaskAdd.LoadData(provider, contextRecordId)
	End Function
#End Region

#Region "AddFormSpec Properties"
	''' <summary>
	''' RunBusinessProcessTaskAddLoad and RunBusinessProcessTaskAddSave return the same four
	''' literals, so any edit needs to be made in all three.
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
