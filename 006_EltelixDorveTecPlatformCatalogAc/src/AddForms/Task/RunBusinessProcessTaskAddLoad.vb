' Activity that only loads RunBusinessProcessTaskAddData for a business process parameter set
' context record. ExecuteDataFormLoad forwards the provider and contextRecordId to the web API
' client's RunBusinessProcessTaskAdd.LoadData and returns that object unchanged. It has no
' arguments, so setting TASKSPECXML takes a separate step such as
' RunBusinessProcessTaskAddAssignValues.
#Region "Imports"

Imports Microsoft.VisualBasic
Imports System

Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.Task

#Region "Run Business Process Task Add (Load)"

''' <summary>
''' Inherits AddFormLoad, so it supplies only the load call and the catalog spec text.
''' </summary>
<CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RunBusinessProcessTaskAdd (Load)")> _
<Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class RunBusinessProcessTaskAddLoad
	Inherits AddFormLoad(Of RunBusinessProcessTaskAddData)

#Region "Execute DataFormLoad Method to load RunBusinessProcessTaskAddData"
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As RunBusinessProcessTaskAddData
		' The Global prefix avoids binding to the RunBusinessProcessTaskAdd activity class in this
		' namespace. Nothing here catches an exception from LoadData.
		Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task.RunBusinessProcessTaskAdd.LoadData(provider, contextRecordId)
	End Function
#End Region

#Region "AddFormSpec Properties"
	''' <summary>
	''' The same name, description and record types appear in RunBusinessProcessTaskAdd and
	''' RunBusinessProcessTaskAddSave.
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
