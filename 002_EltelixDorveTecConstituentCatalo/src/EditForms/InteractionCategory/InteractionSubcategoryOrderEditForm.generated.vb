' Wraps the interaction subcategory order edit form as a workflow activity. It takes one optional
' record ID argument and copies it into the form data object when that argument is bound. It loads
' form data by handing the web service provider and record ID to the client's LoadData. Three
' read-only properties supply fixed catalog name, description and record type strings.
Option Strict Off
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports System.Runtime.CompilerServices
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.InteractionCategory
		
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionSubcategoryOrderEditForm")> _
	Public NotInheritable Class InteractionSubcategoryOrderEditForm
		Inherits EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionCategory.InteractionSubcategoryOrderEditFormData)
		''' <summary>
		''' This is the system record ID of the interaction subcategory being edited.
		''' </summary>
		''' <remarks></remarks>
		Public Property ID() As InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' ID is copied only when a workflow expression is bound to the InArgument. An unbound
		''' argument leaves fd.ID holding whatever it already had, rather than overwriting it with a
		''' default.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionCategory.InteractionSubcategoryOrderEditFormData)
			If (Not (Me.ID.Expression) Is Nothing) Then
				fd.ID = Me.ID.Get(context)
			End If
			Dim Value0 As System.Nullable(Of System.Guid)
		End Sub
		''' <summary>
		''' Does no work of its own: the provider and string record ID go straight to the client's
		''' shared LoadData, and its object is returned unchanged. Any exception thrown there is not
		''' caught here.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionCategory.InteractionSubcategoryOrderEditFormData
			Dim fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionCategory.InteractionSubcategoryOrderEditFormData
			fd = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionCategory.InteractionSubcategoryOrderEditForm.LoadData(provider, recordId)
			Return fd
		End Function
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Interaction Subcategory Order Edit Form"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to order interaction subcategories."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Interaction category"
			End Get
		End Property
	End Class

End Namespace
