' Wraps the batch workflow state add form as workflow activities that fill a
' BatchWorkflowStateAddFormData object. Unlike the batch workflow forms, this form has a context
' record: each load forwards contextRecordId to the WebApiClient's
' BatchWorkflowStateAddForm.LoadData along with the provider. The Load, Assign Values and Save
' activities split the steps, and the combined activity both loads and assigns. The two assign
' paths copy the same six bound arguments into the form data and leave unbound fields at their
' loaded values.
Option Explicit On
Option Strict On
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState


Namespace AddForms.BatchWorkflowState

''' <summary>
''' The save activity holds only metadata. Any saving is done by AddFormSave with the form data it
''' is given.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowStateAddForm (Save)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.ComponentModel.DesignerAttribute(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class BatchWorkflowStateAddFormSave
	Inherits AddFormSave(Of BatchWorkflowStateAddFormData)

	Public Sub New()
		MyBase.New()
	End Sub



	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Batch Workflow State Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			' This description calls the form replaced by a status form, and the same text is
			' repeated in all three activities that carry metadata.
			Return "Add dataform template for adding a batch workflow state. Replaced by Batch Workflow Status Add Form."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Batch Workflow State"
		End Get
	End Property

	''' <summary>
	''' "Batch Workflow" is the parent record type, so the contextRecordId passed to the loads is
	''' expected to identify a batch workflow.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
		Get
			Return "Batch Workflow"
		End Get
	End Property

End Class

<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BatchWorkflowStateAddForm (Load)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.DesignerAttribute(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class BatchWorkflowStateAddFormLoad
	Inherits AddFormLoad(Of BatchWorkflowStateAddFormData)

	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' contextRecordId is passed straight through with no check, so an empty or wrong ID reaches
	''' LoadData unchanged.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BatchWorkflowStateAddFormData
		Dim fd As BatchWorkflowStateAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStateAddForm.LoadData(provider, contextRecordId)

		Return fd
	End Function

	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Batch Workflow State Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Add dataform template for adding a batch workflow state. Replaced by Batch Workflow Status Add Form."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Batch Workflow State"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
		Get
			Return "Batch Workflow"
		End Get
	End Property

End Class

''' <summary>
''' This activity sets values on already-loaded state form data. It must run after a load has
''' produced that data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchWorkflowStateAddForm (Assign Values)")> _
Public NotInheritable Class BatchWorkflowStateAddFormAssignValues
	Inherits FormDataAssignValues(Of BatchWorkflowStateAddFormData)


	Public Sub New()
		MyBase.New()
	End Sub

	Public Property NAME() As InArgument(Of String)

	''' <summary>
	''' The Boolean flags are nullable. A bound expression yielding Nothing clears the flag, while
	''' an unbound one leaves it as loaded.
	''' </summary>
	Public Property ALLOWCOMMIT() As InArgument(Of System.Nullable(Of Boolean))

	Public Property ENFORCETOTALMATCHING() As InArgument(Of System.Nullable(Of Boolean))

	Public Property ISINITIALSTATE() As InArgument(Of System.Nullable(Of Boolean))

	Public Property ALLOWEDIT() As InArgument(Of System.Nullable(Of Boolean))

	''' <summary>
	''' OVERDUEIN is a nullable Byte, so it holds 0 through 255 or Nothing.
	''' </summary>
	Public Property OVERDUEIN() As InArgument(Of System.Nullable(Of Byte))

	''' <summary>
	''' Instructs the WD as to which properties are used to assign values.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchWorkflowStateAddFormData)
		If Me.NAME.Expression IsNot Nothing Then
			fd.NAME = Me.NAME.Get(context)
		End If
		If Me.ALLOWCOMMIT.Expression IsNot Nothing Then
			fd.ALLOWCOMMIT = Me.ALLOWCOMMIT.Get(context)
		End If
		If Me.ENFORCETOTALMATCHING.Expression IsNot Nothing Then
			fd.ENFORCETOTALMATCHING = Me.ENFORCETOTALMATCHING.Get(context)
		End If
		If Me.ISINITIALSTATE.Expression IsNot Nothing Then
			fd.ISINITIALSTATE = Me.ISINITIALSTATE.Get(context)
		End If
		If Me.ALLOWEDIT.Expression IsNot Nothing Then
			fd.ALLOWEDIT = Me.ALLOWEDIT.Get(context)
		End If
		If Me.OVERDUEIN.Expression IsNot Nothing Then
			fd.OVERDUEIN = Me.OVERDUEIN.Get(context)
		End If
	End Sub

End Class

''' <summary>
''' This combined activity performs the load and the six-field assignment in one activity for the
''' state form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.ComponentModel.DesignerAttribute(GetType(AddFormDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowStateAddForm")> _
Public NotInheritable Class BatchWorkflowStateAddForm
	Inherits AddForm(Of BatchWorkflowStateAddFormData)


	Public Sub New()
		MyBase.New()
	End Sub

	Public Property NAME() As InArgument(Of String)

	Public Property ALLOWCOMMIT() As InArgument(Of System.Nullable(Of Boolean))

	Public Property ENFORCETOTALMATCHING() As InArgument(Of System.Nullable(Of Boolean))

	Public Property ISINITIALSTATE() As InArgument(Of System.Nullable(Of Boolean))

	Public Property ALLOWEDIT() As InArgument(Of System.Nullable(Of Boolean))

	Public Property OVERDUEIN() As InArgument(Of System.Nullable(Of Byte))


	''' <summary>
	''' This repeats the guarded copies of BatchWorkflowStateAddFormAssignValues. Adding a field
	''' means updating both classes and their argument properties.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchWorkflowStateAddFormData)
		If Me.NAME.Expression IsNot Nothing Then
			fd.NAME = Me.NAME.Get(context)
		End If
		If Me.ALLOWCOMMIT.Expression IsNot Nothing Then
			fd.ALLOWCOMMIT = Me.ALLOWCOMMIT.Get(context)
		End If
		If Me.ENFORCETOTALMATCHING.Expression IsNot Nothing Then
			fd.ENFORCETOTALMATCHING = Me.ENFORCETOTALMATCHING.Get(context)
		End If
		If Me.ISINITIALSTATE.Expression IsNot Nothing Then
			fd.ISINITIALSTATE = Me.ISINITIALSTATE.Get(context)
		End If
		If Me.ALLOWEDIT.Expression IsNot Nothing Then
			fd.ALLOWEDIT = Me.ALLOWEDIT.Get(context)
		End If
		If Me.OVERDUEIN.Expression IsNot Nothing Then
			fd.OVERDUEIN = Me.OVERDUEIN.Get(context)
		End If
	End Sub
	''' <summary>
	''' Loads the "form".
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BatchWorkflowStateAddFormData
		' This is the same contextRecordId-forwarding load as BatchWorkflowStateAddFormLoad.
		Dim fd As BatchWorkflowStateAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStateAddForm.LoadData(provider, contextRecordId)

		Return fd
	End Function

	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Batch Workflow State Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Add dataform template for adding a batch workflow state. Replaced by Batch Workflow Status Add Form."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Batch Workflow State"
		End Get
	End Property

	''' <summary>
	''' Returning "Batch Workflow" here matches the Load and Save activities, and the three must
	''' agree for the form to be tied to its parent record.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
		Get
			Return "Batch Workflow"
		End Get
	End Property

End Class

End Namespace
