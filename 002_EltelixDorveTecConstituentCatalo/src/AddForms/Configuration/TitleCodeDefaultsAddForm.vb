' Wraps the title-code defaults add form as four workflow activities that split the work
' differently. A Load activity fetches the form's default data through the web service provider,
' and an Assign Values activity copies bound arguments into existing form data. A Save activity
' takes all its behaviour from its base class, and a combined form activity both loads and
' assigns. All four report the same catalog name, description and record types, so those strings
' have to change together. The load never uses the context record id, in line with the empty
' context record type.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Linq.Expressions
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Configuration

Namespace AddForms.Configuration
	
	''' <summary>
	''' This dataform template is used to add a title code with configuration options.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.7.1.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "TitleCodeDefaultsAddForm (Save)"),Designer(GetType(AddFormSaveDesigner))> _
	Public NotInheritable Class TitleCodeDefaultsAddFormSave
		Inherits AddFormSave(Of TitleCodeDefaultsAddFormData)
		
		#Region  "Catalog Attributes"
		
		''' <summary>
		''' Save adds no inputs or logic of its own, so only this catalog metadata sets it apart,
		''' and the metadata must match the Load and form activities so all of them describe the
		''' same form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Title Code Defaults Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to add a title code with configuration options."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Configuration"
			End Get
		End Property
		
		''' <summary>
		''' Empty because the load does not take a context record id; compare the constituency form,
		''' which returns a record type here and passes contextRecordId to its load.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
		
		#End Region
		
	End Class
	
	''' <summary>
	''' This dataform template is used to add a title code with configuration options.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.4.02.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "TitleCodeDefaultsAddForm (Load)"),Designer(GetType(AddFormLoadDesigner))> _
	Public NotInheritable Class TitleCodeDefaultsAddFormLoad
		Inherits AddFormLoad(Of TitleCodeDefaultsAddFormData)
		
		''' <summary>
		''' Returns whatever LoadData produces for the provider without further change; context and
		''' contextRecordId are accepted only to fit the override.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As TitleCodeDefaultsAddFormData
			Dim TitleCodeDefaultsAddFormDataResult As TitleCodeDefaultsAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Configuration.TitleCodeDefaultsAddForm.LoadData(provider)
			Return TitleCodeDefaultsAddFormDataResult
		End Function
		
		#Region  "Catalog Attributes"
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Title Code Defaults Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to add a title code with configuration options."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Configuration"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
		
		#End Region
		
	End Class
	
	''' <summary>
	''' This dataform template is used to add a title code with configuration options.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.7.1.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "TitleCodeDefaultsAddForm (Assign Values)")> _
	Public NotInheritable Class TitleCodeDefaultsAddFormAssignValues
		Inherits FormDataAssignValues(Of TitleCodeDefaultsAddFormData)
		
		''' <summary>
		''' DESCRIPTION and GENDERCODE are the only fields this activity can set, and every other
		''' field of the form data passes through unchanged.
		''' </summary>
		Public Property DESCRIPTION() As InArgument(Of String)
		
		Public Property GENDERCODE() As InArgument(Of TitleCodeDefaultsAddFormData.GENDERCODEVALUES)
		
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As TitleCodeDefaultsAddFormData)
			' Each field is guarded on its own by whether its argument is bound, not by its value.
			' Binding DESCRIPTION to an expression that evaluates to Nothing clears
			' fd.DESCRIPTION, while leaving it unbound keeps the current text.
			If DESCRIPTION.Expression IsNot Nothing Then
				fd.DESCRIPTION = DESCRIPTION.Get(context)
			End If
			If GENDERCODE.Expression IsNot Nothing Then
				fd.GENDERCODE = GENDERCODE.Get(context)
			End If
		End Sub
		
	End Class
	
	''' <summary>
	''' This dataform template is used to add a title code with configuration options.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.7.1.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "TitleCodeDefaultsAddForm"),Designer(GetType(AddFormDesigner))> _
	Public NotInheritable Class TitleCodeDefaultsAddForm
		Inherits AddForm(Of TitleCodeDefaultsAddFormData)
		
		Public Property DESCRIPTION() As InArgument(Of String)
		
		Public Property GENDERCODE() As InArgument(Of TitleCodeDefaultsAddFormData.GENDERCODEVALUES)
		
		''' <summary>
		''' Repeats the Assign Values logic so the combined activity can set the same two fields,
		''' which means a new field must be added to both classes.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As TitleCodeDefaultsAddFormData)
			If DESCRIPTION.Expression IsNot Nothing Then
				fd.DESCRIPTION = DESCRIPTION.Get(context)
			End If
			If GENDERCODE.Expression IsNot Nothing Then
				fd.GENDERCODE = GENDERCODE.Get(context)
			End If
		End Sub
		
		''' <summary>
		''' Identical to the Load activity's load: it calls the same LoadData with only the
		''' provider.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As TitleCodeDefaultsAddFormData
			Dim TitleCodeDefaultsAddFormDataResult As TitleCodeDefaultsAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Configuration.TitleCodeDefaultsAddForm.LoadData(provider)
			Return TitleCodeDefaultsAddFormDataResult
		End Function
		
		#Region  "Catalog Attributes"
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Title Code Defaults Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to add a title code with configuration options."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Configuration"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
		
		#End Region
		
	End Class
	
End Namespace
