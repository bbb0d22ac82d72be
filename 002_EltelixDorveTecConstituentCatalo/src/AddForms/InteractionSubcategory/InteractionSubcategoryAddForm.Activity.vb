' Workflow activity that adds an interaction subcategory under an interaction category.
' ExecuteDataFormLoad fetches InteractionSubcategoryAddFormData through the web API client's
' LoadData. AssignValuesToFormData copies the bound ID and NAME arguments onto that data object,
' and four read-only properties return fixed catalog metadata.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionSubcategory
Imports Eltelix.DorveTec.Server
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel

Namespace AddForms.InteractionSubcategory
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionSubcategoryAddForm"), _
		Designer(GetType(AddFormDesigner))>
	Public NotInheritable Class InteractionSubcategoryAddForm
		Inherits AddForm(Of InteractionSubcategoryAddFormData)

		Public Property ID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property NAME As InArgument(Of String)

		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As InteractionSubcategoryAddFormData)

			' An unbound argument has no Expression, so the field is skipped and keeps whatever fd
			' already holds. An argument bound to an expression that yields Nothing still runs and
			' sets fd.ID to Nothing.
			If ID.Expression IsNot Nothing Then
				fd.ID = ID.Get(context)
			End If

			If NAME.Expression IsNot Nothing Then
				fd.NAME = NAME.Get(context)
			End If


		End Sub

		''' <summary>
		''' Passes contextRecordId unchanged to the client's LoadData; it identifies a record of the
		''' type named by CatalogSpecContextRecordType.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As InteractionSubcategoryAddFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionSubcategory.InteractionSubcategoryAddForm.LoadData(provider, contextRecordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Interaction Subcategory Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add interaction subcategory."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Interaction subcategory"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Interaction Category"
			End Get
		End Property


	End Class
End Namespace
