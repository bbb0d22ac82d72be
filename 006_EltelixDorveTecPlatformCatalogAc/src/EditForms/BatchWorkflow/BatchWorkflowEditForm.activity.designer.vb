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
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowEditForm (Save)")>  _
<System.ComponentModel.DesignerAttribute(GetType(EditFormSaveDesigner))>  _
Public NotInheritable Class BatchWorkflowEditFormSave
    Inherits EditFormSave(Of BatchWorkflowEditFormData)
    
	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Batch Workflow Edit Form"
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
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchWorkflowEditForm (Load)")>  _
<System.ComponentModel.DesignerAttribute(GetType(EditFormLoadDesigner))>  _
Public NotInheritable Class BatchWorkflowEditFormLoad
    Inherits EditFormLoad(Of BatchWorkflowEditFormData)
    
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As BatchWorkflowEditFormData
		Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflow.BatchWorkflowEditForm.LoadData(provider, recordId)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Batch Workflow Edit Form"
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
''' Provides methods for assigning values to form data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchWorkflowEditForm (Assign Values)")>  _
Public NotInheritable Class BatchWorkflowEditFormAssignValues
    Inherits FormDataAssignValues(Of BatchWorkflowEditFormData)
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property NAME() As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As BatchWorkflowEditFormData)
        Dim a As Activity

        a = Me.NAME.Expression
        If (Not (a) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If

    End Sub

End Class


''' <summary>
''' Provides methods for loading, assigning and saving the batch workflow edit form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowEditForm")>  _
<System.ComponentModel.DesignerAttribute(GetType(EditFormDesigner))>  _
Public NotInheritable Class BatchWorkflowEditForm
    Inherits EditForm(Of BatchWorkflowEditFormData)
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property NAME() As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As BatchWorkflowEditFormData)
        Dim a As Activity

        a = Me.NAME.Expression
        If (Not (a) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If

    End Sub
    
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As BatchWorkflowEditFormData
		Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflow.BatchWorkflowEditForm.LoadData(provider, recordId)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Batch Workflow Edit Form"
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
