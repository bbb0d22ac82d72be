' Follows the same pattern as the first global change add form, with an extra nullable SITEID
' argument. The client loads GlobalChangeAddForm2Data for the context record, then bound arguments
' overwrite NAME, GLOBALCHANGEDATAFORMITEM and SITEID in that data. The catalog properties return
' the strings naming this spec, and the Load and Save activities for the same data type repeat
' them.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.GlobalChangeInstance
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.GlobalChangeInstance
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "GlobalChangeAddForm2"), Designer(GetType(AddFormDesigner))> _
	Public NotInheritable Class GlobalChangeAddForm2
			Inherits AddForm(Of GlobalChangeAddForm2Data)
		Public Property NAME() As InArgument(Of String)
		Public Property GLOBALCHANGEDATAFORMITEM() As InArgument(Of String)
		''' <summary>
		''' Nullable, so a bound expression can pass Nothing through to fd.SITEID as well as a Guid.
		''' </summary>
		Public Property SITEID() As InArgument(Of Guid?)
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As GlobalChangeAddForm2Data)
			Dim arg As Activity = Me.NAME.Expression
			If arg IsNot Nothing Then
				fd.NAME = Me.NAME.Get(context)
			End If
			arg = Me.GLOBALCHANGEDATAFORMITEM.Expression
			If arg IsNot Nothing Then
				fd.GLOBALCHANGEDATAFORMITEM = Me.GLOBALCHANGEDATAFORMITEM.Get(context)
			End If
			' Uses the same expression test as above. If SITEID is unbound, the site loaded by
			' ExecuteDataFormLoad survives. If it is bound to an expression that evaluates to
			' Nothing, the loaded site is cleared.
			arg = Me.SITEID.Expression
			If arg IsNot Nothing Then
				fd.SITEID = Me.SITEID.Get(context)
			End If
		End Sub
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As GlobalChangeAddForm2Data
			Dim retVal As GlobalChangeAddForm2Data = Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.GlobalChangeInstance.GlobalChangeAddForm2.LoadData(provider, contextRecordId)
			Return retVal
		End Function
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Global Change Add Form 2"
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
