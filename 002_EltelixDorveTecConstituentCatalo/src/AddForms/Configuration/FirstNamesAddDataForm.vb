' Exposes the first-name add form as two workflow activities. The first loads the form's default
' data through the web service provider and copies bound workflow arguments into it. The second
' only copies those arguments into form data it is given. Both follow the same rule for arguments:
' a field is written only when its argument is bound, so an activity can change some fields and
' leave the rest as they were.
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
	''' Add a first name and the gender that will be associated with that first name
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.7.1.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FirstNamesAddDataForm"),Designer(GetType(AddFormDesigner))> _
	Public NotInheritable Class FirstNamesAddDataForm
		Inherits AddForm(Of FirstNamesAddDataFormData)
		
		Public Property FIRSTNAME() As InArgument(Of String)
		
		Public Property GENDERCODE() As InArgument(Of FirstNamesAddDataFormData.GENDERCODEVALUES)
		
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As FirstNamesAddDataFormData)
			' The test is on Expression, not on the value. An argument bound to an expression that
			' yields Nothing still overwrites the field, while an unbound argument leaves it
			' alone. For example, binding only GENDERCODE changes fd.GENDERCODE and leaves
			' fd.FIRSTNAME as it was.
			If FIRSTNAME.Expression IsNot Nothing Then
				fd.FIRSTNAME = FIRSTNAME.Get(context)
			End If
			If GENDERCODE.Expression IsNot Nothing Then
				fd.GENDERCODE = GENDERCODE.Get(context)
			End If
		End Sub
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As FirstNamesAddDataFormData
			' The load ignores contextRecordId and calls LoadData with the provider alone, which
			' matches the empty CatalogSpecContextRecordType returned below.
			Dim FirstNamesAddDataFormDataResult As FirstNamesAddDataFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Configuration.FirstNamesAddDataForm.LoadData(provider)
			Return FirstNamesAddDataFormDataResult
		End Function
		
		#Region  "Catalog Attributes"
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "First Names Add Data Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Add a first name and the gender that will be associated with that first name"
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
	''' Add a first name and the gender that will be associated with that first name
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.7.1.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "FirstNamesAddDataForm (Assign Values)")> _
	Public NotInheritable Class FirstNamesAddDataFormAssignValues
		Inherits FormDataAssignValues(Of FirstNamesAddDataFormData)
		
		Public Property FIRSTNAME() As InArgument(Of String)
		
		Public Property GENDERCODE() As InArgument(Of FirstNamesAddDataFormData.GENDERCODEVALUES)
		
		''' <summary>
		''' Does the same field-by-field copy as the form activity above, but into form data that
		''' already exists in the workflow, so a new field has to be added to both classes.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As FirstNamesAddDataFormData)
			If FIRSTNAME.Expression IsNot Nothing Then
				fd.FIRSTNAME = FIRSTNAME.Get(context)
			End If
			If GENDERCODE.Expression IsNot Nothing Then
				fd.GENDERCODE = GENDERCODE.Get(context)
			End If
		End Sub
		
	End Class
	
End Namespace
