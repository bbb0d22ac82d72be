' Workflow activity for the response category add form: it loads the form data through the web API
' client, then lets a workflow overwrite the ID, NAME and SORTMETHODCODE fields.
' ExecuteDataFormLoad builds the data object from the provider alone, and AssignValuesToFormData
' then writes into it only the arguments the workflow author bound. Both methods override hooks of
' the generic AddForm base. The CatalogSpec properties return fixed strings that identify this
' form in the catalog.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ResponseCategory

Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace AddForms.ResponseCategory

	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ResponseCategoryAddForm")> <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> Public NotInheritable Class ResponseCategoryAddForm
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of ResponseCategoryAddFormData)

        Public Property ID() As InArgument(Of Nullable(Of Guid))

        Public Property NAME() As InArgument(Of String)

        Public Property SORTMETHODCODE() As InArgument(Of ResponseCategoryAddFormData.SORTMETHODCODEVALUES)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ResponseCategoryAddFormData)

            ' An InArgument left unbound has a null Expression. Skipping it keeps whatever value
            ' fd already holds, so an unbound ID does not reset a loaded ID to Nothing.
            If Not(ID.Expression Is Nothing) Then
                fd.ID = ID.Get(context)
            End If

            If Not(NAME.Expression Is Nothing) Then
                fd.NAME = NAME.Get(context)
            End If

            If Not(SORTMETHODCODE.Expression Is Nothing) Then
                fd.SORTMETHODCODE = SORTMETHODCODE.Get(context)
            End If
        End Sub

		Protected Overrides Function ExecuteDataFormLoad(ByVal context as System.Activities.CodeActivityContext, ByVal provider as DorveTecWebServiceProvider, ByVal contextRecordId as String) as ResponseCategoryAddFormData
			' The Global prefix is needed because this class has the same simple name as the web
			' API client class, and the bare name would bind to this activity itself. context and
			' contextRecordId go unused, since the load takes only the provider.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ResponseCategory.ResponseCategoryAddForm.LoadData(provider)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Response Category Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add response categories."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Response Category"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class
End Namespace
