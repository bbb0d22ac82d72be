Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflow

Namespace EditForms.BatchWorkflow
''' <summary>
''' Provides methods for saving a batch workflow item.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowEditForm2 (Save)")>  _
<System.ComponentModel.DesignerAttribute(GetType(EditFormSaveDesigner))>  _
Public NotInheritable Class BatchWorkflowEditForm2Save
    Inherits EditFormSave(Of BatchWorkflowEditForm2Data)
    
	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Batch Workflow Edit Form 2"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Edit dataform template for editing a batch workflow item."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Batch Workflow"
		End Get
	End Property

End Class

''' <summary>
''' Provides methods for loading the batch workflow edit form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchWorkflowEditForm2 (Load)")>  _
<System.ComponentModel.DesignerAttribute(GetType(EditFormLoadDesigner))>  _
Public NotInheritable Class BatchWorkflowEditForm2Load
    Inherits EditFormLoad(Of BatchWorkflowEditForm2Data)
    
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As BatchWorkflowEditForm2Data
		Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflow.BatchWorkflowEditForm2.LoadData(provider, recordId)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Batch Workflow Edit Form 2"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Edit dataform template for editing a batch workflow item."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Batch Workflow"
		End Get
	End Property

End Class

End Namespace
