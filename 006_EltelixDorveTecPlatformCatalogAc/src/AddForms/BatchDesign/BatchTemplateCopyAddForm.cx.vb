' Workflow activities for copying a batch template into a new one. They come as separate load,
' assign-values and save activities, plus one combined activity that both assigns and loads. Each
' works on BatchTemplateCopyAddFormData: the load returns it from the web API client, the assign
' step fills its NAME and DESCRIPTION from bound arguments, and the save activity is typed on the
' same class, so one loaded object can be filled and then saved. Unlike the batch add form,
' loading passes contextRecordId. The Save, Load and combined classes report the same catalog spec
' strings.
#Region "USINGS"
Option Explicit On
Imports System
Imports System.ComponentModel.Design
Imports System.DateTime
Imports System.Guid

Imports System.Runtime.CompilerServices
Imports System.Activities
Imports System.Activities.Presentation
Imports System.Activities.Presentation.Metadata
Imports System.Activities.Presentation.PropertyEditing
Imports System.Activities.Presentation.Model
Imports System.Activities.Presentation.View
Imports System.Activities.Presentation.Services

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchDesign
#End Region

Namespace AddForms.BatchDesign

	''' <summary>
	''' Adds nothing to AddFormSave beyond the catalog spec strings. Both the record type and the
	''' context record type are Batch Design.
	''' </summary>
	<System.ComponentModel.Designer(GetType(AddFormSaveDesigner)), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0") _
		, ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchTemplateCopyAddForm (Save)")> Public NotInheritable Class BatchTemplateCopyAddFormSave
		Inherits AddFormSave(Of BatchTemplateCopyAddFormData)

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Batch Template Copy Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Copies an existing batch template to a new batch template."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Batch Design"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Batch Design"
			End Get
		End Property


	End Class

	''' <summary>
	''' Load activity for the copy form. Its spec strings repeat those of
	''' BatchTemplateCopyAddFormSave.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0") _
		, System.ComponentModel.Designer(GetType(AddFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BatchTemplateCopyAddForm (Load)")> _
	 Public NotInheritable Class BatchTemplateCopyAddFormLoad
		Inherits AddFormLoad(Of BatchTemplateCopyAddFormData)

		''' <summary>
		''' Passes both the provider and contextRecordId to LoadData, so the loaded data depends on
		''' which context record the form is started with. CatalogSpecContextRecordType declares
		''' that context record type as Batch Design.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As BatchTemplateCopyAddFormData
			Dim result As BatchTemplateCopyAddFormData

			' Global-qualified because the activity class BatchTemplateCopyAddForm in this
			' namespace has the same name. Without the qualifier, the call would bind to that
			' activity class instead of the client class.
			result = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchDesign.BatchTemplateCopyAddForm.LoadData(provider, contextRecordId)

			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Batch Template Copy Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Copies an existing batch template to a new batch template."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Batch Design"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Batch Design"
			End Get
		End Property

	End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchTemplateCopyAddForm (Assign Values)")> _
	Public NotInheritable Class BatchTemplateCopyAddFormAssignValues
		Inherits FormDataAssignValues(Of BatchTemplateCopyAddFormData)

		''' <summary>
		''' If this argument is left without an expression, the form data keeps whatever NAME it
		''' already holds.
		''' </summary>
		Public Property NAME As InArgument(Of String)

		Public Property DESCRIPTION As InArgument(Of String)


		''' <summary>
		''' Only NAME and DESCRIPTION are copied, each only when its argument has an expression. A
		''' bound expression that yields Nothing still sets the field to Nothing.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BatchTemplateCopyAddFormData)

			If (Not Me.NAME.Expression Is Nothing) Then
				fd.NAME = Me.NAME.Get(context)
			End If
			If (Not Me.DESCRIPTION.Expression Is Nothing) Then
				fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			End If

		End Sub

	End Class

	''' <summary>
	''' Combined activity: it has the same two arguments and copy logic as
	''' BatchTemplateCopyAddFormAssignValues, plus the same load call as
	''' BatchTemplateCopyAddFormLoad.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchTemplateCopyAddForm"), _
		System.ComponentModel.Designer(GetType(AddFormDesigner))> Public NotInheritable Class BatchTemplateCopyAddForm
		Inherits AddForm(Of BatchTemplateCopyAddFormData)

		Public Property NAME As InArgument(Of String)

		Public Property DESCRIPTION As InArgument(Of String)


		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BatchTemplateCopyAddFormData)

			If (Not Me.NAME.Expression Is Nothing) Then
				fd.NAME = Me.NAME.Get(context)
			End If
			If (Not Me.DESCRIPTION.Expression Is Nothing) Then
				fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			End If

		End Sub

		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As BatchTemplateCopyAddFormData
			Dim result As BatchTemplateCopyAddFormData

			' Same call as in the Load class. It is again Global-qualified, because this class
			' shares the client class's name.
			result = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchDesign.BatchTemplateCopyAddForm.LoadData(provider, contextRecordId)

			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Batch Template Copy Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Copies an existing batch template to a new batch template."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Batch Design"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Batch Design"
			End Get
		End Property


	End Class

End Namespace
