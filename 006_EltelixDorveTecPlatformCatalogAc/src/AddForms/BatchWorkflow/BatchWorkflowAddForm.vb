' Wraps the batch workflow add forms as workflow activities built on the WebApiClient's
' BatchWorkflowAddForm and BatchWorkflowAddForm2 types. Each load path fetches a form data object
' by calling the client's shared LoadData with only the web service provider. Each assign path
' copies bound InArgument values onto that object. The first form has a single combined activity.
' The second form has separate Load, Assign Values and Save activities plus a combined one, all
' typed on BatchWorkflowAddForm2Data. Every activity reports fixed catalog spec strings, and none
' of them names a context record type.
Option Explicit On
Option Strict On
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflow


Namespace AddForms.BatchWorkflow

''' <summary>
''' This combined activity both loads the form data and fills it from its six arguments. Because its
''' context record type is empty, the load ignores contextRecordId.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.ComponentModel.DesignerAttribute(GetType(AddFormDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowAddForm")> _
Public NotInheritable Class BatchWorkflowAddForm
	Inherits AddForm(Of BatchWorkflowAddFormData)

	Public Sub New()
		MyBase.New()
	End Sub
	
	
		
	''' <summary>
	''' Each argument is optional. Leaving one unbound keeps the value that LoadData returned for
	''' that field, rather than clearing it.
	''' </summary>
	Public Property NAME() As InArgument(Of String)
	
	Public Property BATCHTYPECATALOGID() As InArgument(Of System.Nullable(Of Guid))
	
	Public Property BATCHNUMBERINGSCHEMEID() As InArgument(Of System.Nullable(Of Guid))
	
	''' <summary>
	''' Nullable Byte, so a bound value is limited to 0 through 255 or Nothing.
	''' </summary>
	Public Property EXCEPTIONBATCHNUMBERCODE() As InArgument(Of System.Nullable(Of Byte))
	
	Public Property INCLUDEEXCEPTIONPREFIX() As InArgument(Of System.Nullable(Of Boolean))
	
	Public Property EXCEPTIONPREFIX() As InArgument(Of String)
	

	''' <summary>
	''' Only arguments whose Expression is set are copied. For example, if only NAME and
	''' EXCEPTIONPREFIX are bound, those two fields change and the other four keep their loaded
	''' values. A bound expression that evaluates to Nothing still overwrites the field with
	''' Nothing. When adding a field, add both the property and its guarded copy here.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchWorkflowAddFormData)
		If Me.NAME.Expression IsNot Nothing Then
		   fd.NAME = Me.NAME.Get(context)
		End If
		If Me.BATCHTYPECATALOGID.Expression IsNot Nothing Then
		   fd.BATCHTYPECATALOGID = Me.BATCHTYPECATALOGID.Get(context)
		End If
		If Me.BATCHNUMBERINGSCHEMEID.Expression IsNot Nothing Then
		   fd.BATCHNUMBERINGSCHEMEID = Me.BATCHNUMBERINGSCHEMEID.Get(context)
		End If
		If Me.EXCEPTIONBATCHNUMBERCODE.Expression IsNot Nothing Then
		   fd.EXCEPTIONBATCHNUMBERCODE = Me.EXCEPTIONBATCHNUMBERCODE.Get(context)
		End If
		If Me.INCLUDEEXCEPTIONPREFIX.Expression IsNot Nothing Then
		   fd.INCLUDEEXCEPTIONPREFIX = Me.INCLUDEEXCEPTIONPREFIX.Get(context)
		End If
		If Me.EXCEPTIONPREFIX.Expression IsNot Nothing Then
		   fd.EXCEPTIONPREFIX = Me.EXCEPTIONPREFIX.Get(context)
		End If
	End Sub

	''' <summary>
	''' Loads the "form".
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BatchWorkflowAddFormData
		' Only the provider is passed and contextRecordId is never used, which matches the empty
		' CatalogSpecContextRecordType below.
		Dim fd As BatchWorkflowAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflow.BatchWorkflowAddForm.LoadData(provider)

		Return fd
	End Function

	''' <summary>
	''' These four strings form this activity's catalog metadata. They must stay consistent with the
	''' client form they describe.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Batch Workflow Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Add dataform template for adding a batch workflow item."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Batch Workflow"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
		Get
			' An empty string means this form is not opened under any parent record.
			Return ""
		End Get
	End Property

End Class

''' <summary>
''' The save activity declares no arguments and overrides nothing but metadata, so the work of
''' saving the form data is left to AddFormSave.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowAddForm2 (Save)")> _
<System.ComponentModel.DesignerAttribute(GetType(AddFormSaveDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchWorkflowAddForm2Save
	Inherits AddFormSave(Of BatchWorkflowAddForm2Data)

	Public Sub New()
		MyBase.New()
	End Sub
	
	
		
	''' <summary>
	''' These strings repeat those of the Load and combined Form 2 activities. Change all three
	''' together so that they describe the same form.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Batch Workflow Add Form 2"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Add dataform template for adding a new batch workflow."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Batch Workflow"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
		Get
			Return ""
		End Get
	End Property

End Class

''' <summary>
''' This activity only loads. It does not assign values or save, so it is paired with the Assign
''' Values and Save activities in a workflow.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BatchWorkflowAddForm2 (Load)")> _
<System.ComponentModel.DesignerAttribute(GetType(AddFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class BatchWorkflowAddForm2Load
	Inherits AddFormLoad(Of BatchWorkflowAddForm2Data)

	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Loads the "form".
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BatchWorkflowAddForm2Data
		' Like the combined Form 2 activity, it calls BatchWorkflowAddForm2.LoadData with the
		' provider alone.
		Dim fd As BatchWorkflowAddForm2Data = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflow.BatchWorkflowAddForm2.LoadData(provider)

		Return fd
	End Function

	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Batch Workflow Add Form 2"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Add dataform template for adding a new batch workflow."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Batch Workflow"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
		Get
			Return ""
		End Get
	End Property

End Class

''' <summary>
''' This activity assigns values only. Form 2 exposes just NAME, unlike the six fields of the first
''' form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchWorkflowAddForm2 (Assign Values)")> _
Public NotInheritable Class BatchWorkflowAddForm2AssignValues
	Inherits FormDataAssignValues(Of BatchWorkflowAddForm2Data)


	Public Sub New()
		MyBase.New()
	End Sub

	Public Property NAME() As InArgument(Of String)


	''' <summary>
	''' Instructs the WD as to which properties are used to assign values.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchWorkflowAddForm2Data)
		' NAME is copied only when bound, so an unbound NAME leaves the loaded value in place.
		If Me.NAME.Expression IsNot Nothing Then
			fd.NAME = Me.NAME.Get(context)
		End If
	End Sub

End Class

''' <summary>
''' This activity combines the Load and Assign Values steps for Form 2 in one class, using the same
''' single NAME argument.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.ComponentModel.DesignerAttribute(GetType(AddFormDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowAddForm2")> _
Public NotInheritable Class BatchWorkflowAddForm2
	Inherits AddForm(Of BatchWorkflowAddForm2Data)


	Public Sub New()
		MyBase.New()
	End Sub

	Public Property NAME() As InArgument(Of String)

	''' <summary>
	''' This is the same guarded copy as in BatchWorkflowAddForm2AssignValues, so keep the two in
	''' step if fields are added.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchWorkflowAddForm2Data)
		If Me.NAME.Expression IsNot Nothing Then
			fd.NAME = Me.NAME.Get(context)
		End If
	End Sub
	''' <summary>
	''' Loads the "form".
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BatchWorkflowAddForm2Data
		Dim fd As BatchWorkflowAddForm2Data = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflow.BatchWorkflowAddForm2.LoadData(provider)

		Return fd
	End Function

	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Batch Workflow Add Form 2"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Add dataform template for adding a new batch workflow."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Batch Workflow"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
		Get
			Return ""
		End Get
	End Property

End Class

End Namespace
