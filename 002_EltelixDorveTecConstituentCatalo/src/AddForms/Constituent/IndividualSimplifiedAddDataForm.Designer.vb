Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Windows.Forms

Imports System.Activities
Imports System.Activities.Presentation.Metadata
Imports System.Activities.Statements
Imports System.Activities.Validation

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Bb = Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace AddForms.Constituent
	
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualSimplifiedAddDataForm (Assign Values)")> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class IndividualSimplifiedAddDataFormAssignValues
		Inherits FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualSimplifiedAddDataFormData)
		
		Public Property LASTNAME As InArgument(Of String)
		Public Property FIRSTNAME As InArgument(Of String)
		Public Property MIDDLENAME As InArgument(Of String)
		Public Property TITLECODEID As InArgument(Of Nullable(Of Guid))
		Public Property SUFFIXCODEID As InArgument(Of Nullable(Of Guid))
		Public Property TITLE2CODEID As InArgument(Of Nullable(Of Guid))
		Public Property SUFFIX2CODEID As InArgument(Of Nullable(Of Guid))
		Public Property NICKNAME As InArgument(Of String)
		Public Property MAIDENNAME As InArgument(Of String)
		Public Property GENDERCODE As InArgument(Of Bb.AddForms.Constituent.IndividualSimplifiedAddDataFormData.GENDERCODEVALUES)
		Public Property BIRTHDATE As InArgument(Of FuzzyDate)
		Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Nullable(Of Boolean))
		Public Property SKIP_ADDING_SITES As InArgument(Of Nullable(Of Boolean))
		Public Property INFOSOURCECODEID As InArgument(Of Nullable(Of Guid))
		
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Bb.AddForms.Constituent.IndividualSimplifiedAddDataFormData)
			If Me.LASTNAME.Expression IsNot Nothing Then
				fd.LASTNAME = Me.LASTNAME.Get(context)
			End If
			If Me.FIRSTNAME.Expression IsNot Nothing Then
				fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
			End If
			If Me.MIDDLENAME.Expression IsNot Nothing Then
				fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
			End If
			If Me.TITLECODEID.Expression IsNot Nothing Then
				fd.TITLECODEID = Me.TITLECODEID.Get(context)
			End If
			If Me.SUFFIXCODEID.Expression IsNot Nothing Then
				fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
			End If
			If Me.TITLE2CODEID.Expression IsNot Nothing Then
				fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
			End If
			If Me.SUFFIX2CODEID.Expression IsNot Nothing Then
				fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
			End If
			If Me.NICKNAME.Expression IsNot Nothing Then
				fd.NICKNAME = Me.NICKNAME.Get(context)
			End If
			If Me.MAIDENNAME.Expression IsNot Nothing Then
				fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
			End If
			If Me.GENDERCODE.Expression IsNot Nothing Then
				fd.GENDERCODE = Me.GENDERCODE.Get(context)
			End If
			If Me.BIRTHDATE.Expression IsNot Nothing Then
				fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
			End If
			If Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then
				fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
			End If
			If Me.SKIP_ADDING_SITES.Expression IsNot Nothing Then
				fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
			End If
			If Me.INFOSOURCECODEID.Expression IsNot Nothing Then
				fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
			End If
		End Sub
	End Class
		
	<Designer(GetType(AddFormDesigner))> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualSimplifiedAddDataForm")> _
	Public NotInheritable Class IndividualSimplifiedAddDataForm
		inherits AddForm(Of Bb.AddForms.Constituent.IndividualSimplifiedAddDataFormData)
		
		Public Property LASTNAME As InArgument(Of String)
		Public Property FIRSTNAME As InArgument(Of String)
		Public Property MIDDLENAME As InArgument(Of String)
		Public Property TITLECODEID As InArgument(Of Nullable(Of Guid))
		Public Property SUFFIXCODEID As InArgument(Of Nullable(Of Guid))
		Public Property TITLE2CODEID As InArgument(Of Nullable(Of Guid))
		Public Property SUFFIX2CODEID As InArgument(Of Nullable(Of Guid))
		Public Property NICKNAME As InArgument(Of String)
		Public Property MAIDENNAME As InArgument(Of String)
		Public Property GENDERCODE As InArgument(Of Bb.AddForms.Constituent.IndividualSimplifiedAddDataFormData.GENDERCODEVALUES)
		Public Property BIRTHDATE As InArgument(Of FuzzyDate)
		Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Nullable(Of Boolean))
		Public Property SKIP_ADDING_SITES As InArgument(Of Nullable(Of Boolean))
		Public Property INFOSOURCECODEID As InArgument(Of Nullable(Of Guid))
		
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Bb.AddForms.Constituent.IndividualSimplifiedAddDataFormData)
			If Me.LASTNAME.Expression IsNot Nothing Then
				fd.LASTNAME = Me.LASTNAME.Get(context)
			End If
			If Me.FIRSTNAME.Expression IsNot Nothing Then
				fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
			End If
			If Me.MIDDLENAME.Expression IsNot Nothing Then
				fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
			End If
			If Me.TITLECODEID.Expression IsNot Nothing Then
				fd.TITLECODEID = Me.TITLECODEID.Get(context)
			End If
			If Me.SUFFIXCODEID.Expression IsNot Nothing Then
				fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
			End If
			If Me.TITLE2CODEID.Expression IsNot Nothing Then
				fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
			End If
			If Me.SUFFIX2CODEID.Expression IsNot Nothing Then
				fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
			End If
			If Me.NICKNAME.Expression IsNot Nothing Then
				fd.NICKNAME = Me.NICKNAME.Get(context)
			End If
			If Me.MAIDENNAME.Expression IsNot Nothing Then
				fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
			End If
			If Me.GENDERCODE.Expression IsNot Nothing Then
				fd.GENDERCODE = Me.GENDERCODE.Get(context)
			End If
			If Me.BIRTHDATE.Expression IsNot Nothing Then
				fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
			End If
			If Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then
				fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
			End If
			If Me.SKIP_ADDING_SITES.Expression IsNot Nothing Then
				fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
			End If
			If Me.INFOSOURCECODEID.Expression IsNot Nothing Then
				fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
			End If
		End Sub
		
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As Bb.AddForms.Constituent.IndividualSimplifiedAddDataFormData
			Return Bb.AddForms.Constituent.IndividualSimplifiedAddDataForm.LoadData(provider)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Individual Simplified Add Data Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is as used to add individuals with only basic individual information."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class
End Namespace
