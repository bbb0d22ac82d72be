' Wraps the global change add form as a workflow activity. It loads form data through the web API
' client for a given context record, then overwrites only those fields whose workflow arguments
' were bound to an expression. The AddForm base class calls both overrides and reads the fixed
' catalog strings that name the form, its record type and its context record type.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.GlobalChangeInstance
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.GlobalChangeInstance
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "GlobalChangeAddForm"), Designer(GetType(AddFormDesigner))> _
	Public NotInheritable Class GlobalChangeAddForm
			Inherits AddForm(Of GlobalChangeAddFormData)
		Public Property NAME() As InArgument(Of String)
		Public Property GLOBALCHANGEDATAFORMITEM() As InArgument(Of String)
		''' <summary>
		''' A field is copied only when its argument has an expression, so an unbound argument
		''' leaves the loaded value in fd as it was instead of replacing it with a default such as
		''' Nothing.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As GlobalChangeAddFormData)
			Dim arg As Activity = Me.NAME.Expression
			If arg IsNot Nothing Then
				fd.NAME = Me.NAME.Get(context)
			End If
			arg = Me.GLOBALCHANGEDATAFORMITEM.Expression
			If arg IsNot Nothing Then
				fd.GLOBALCHANGEDATAFORMITEM = Me.GLOBALCHANGEDATAFORMITEM.Get(context)
			End If
		End Sub
		''' <summary>
		''' Returns whatever the client LoadData produces for the provider and contextRecordId,
		''' unchanged.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As GlobalChangeAddFormData
			Dim retVal As GlobalChangeAddFormData = Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.GlobalChangeInstance.GlobalChangeAddForm.LoadData(provider, contextRecordId)
			Return retVal
		End Function
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Global Change Add Form"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Data form for adding a new global change instance."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Global Change Instance"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Global Change"
			End Get
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace
