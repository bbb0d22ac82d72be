' Defines a workflow activity for an add form that creates a spouse relationship on a given
' constituent record. It exposes one nullable or typed workflow input argument per form field.
' AssignValuesToFormData copies only the bound arguments into the supplied form data object, so
' any field without an expression keeps the value already in that object. ExecuteDataFormLoad
' obtains the starting form data from the web API client for the context constituent. Four
' read-only properties return fixed catalog metadata describing the form.
Option Strict On
Option Explicit On
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Namespace AddForms.Relationship
	
	''' <summary>
	''' Sealed activity whose run-time behaviour comes from the inherited AddForm base plus the
	''' overrides below; the three attributes only mark it as generated and set its designer and
	''' toolbox entry.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 System.ComponentModel.Designer(GetType(AddFormDesigner)),  _
	 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentSpouseAddForm")>  _
	Public NotInheritable Class ConstituentSpouseAddForm
		Inherits AddForm(Of ConstituentSpouseAddFormData)
		
#Region "Defined Properties"
		
		
		'''<summary>
		'''
		'''</summary>
        Public Property RECIPROCALCONSTITUENTID As InArgument(Of Nullable(Of System.Guid))
		
		'''<summary>
		'''
		'''</summary>
        Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of System.Guid))
		
		'''<summary>
		'''
		'''</summary>
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of System.Guid))
		
		'''<summary>
		'''
		'''</summary>
        Public Property COPYPRIMARYINFORMATION As InArgument(Of Nullable(Of Boolean))
		
		'''<summary>
		'''
		'''</summary>
        Public Property STARTDATE As InArgument(Of Nullable(Of DateTime))
		
		'''<summary>
		'''
		'''</summary>
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
		
		'''<summary>
		'''
		'''</summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		
		'''<summary>
		'''
		'''</summary>
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
		
		'''<summary>
		'''
		'''</summary>
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		
		'''<summary>
		'''
		'''</summary>
        Public Property LASTNAME As InArgument(Of String)
		
		'''<summary>
		'''
		'''</summary>
        Public Property FIRSTNAME As InArgument(Of String)
		
		'''<summary>
		'''
		'''</summary>
        Public Property MIDDLENAME As InArgument(Of String)
		
		'''<summary>
		'''
		'''</summary>
        Public Property TITLECODEID As InArgument(Of System.Nullable(Of System.Guid))
		
		'''<summary>
		'''
		'''</summary>
        Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of System.Guid))
		
		'''<summary>
		'''
		'''</summary>
        Public Property NICKNAME As InArgument(Of String)
		
		'''<summary>
		'''
		'''</summary>
        Public Property MAIDENNAME As InArgument(Of String)
		
		'''<summary>
		'''
		'''</summary>
        Public Property GENDERCODE As InArgument(Of ConstituentSpouseAddFormData.GENDERCODEVALUES)
		
		'''<summary>
		'''
		'''</summary>
        Public Property BIRTHDATE As InArgument(Of FuzzyDate)
		
		'''<summary>
		'''
		'''</summary>
        Public Property HOUSEHOLDCOPYPRIMARYCONTACTINFO As InArgument(Of Nullable(Of Boolean))
		
		'''<summary>
		'''
		'''</summary>
        Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Nullable(Of Boolean))
		
		'''<summary>
		'''
		'''</summary>
        Public Property SKIP_ADDING_SITES As InArgument(Of Nullable(Of Boolean))
		
		'''<summary>
		'''
		'''</summary>
        Public Property TITLE2CODEID As InArgument(Of System.Nullable(Of System.Guid))
		
		'''<summary>
		'''
		'''</summary>
        Public Property SUFFIX2CODEID As InArgument(Of System.Nullable(Of System.Guid))
		
		'''<summary>
		'''
		'''</summary>
        Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))

#End Region
		
		''' <summary>
		''' Copies workflow inputs onto fd one field at a time. There are 24 argument properties and
		''' 24 matching If blocks. A new field therefore needs both a property above and a block
		''' here, or its value is never copied into fd.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentSpouseAddFormData)
				
			' Is and = have equal precedence and bind left to right, so this reads (Expression Is
			' Nothing) = False, meaning the argument has an expression bound in the workflow. An
			' argument with no expression is skipped, so fd keeps its existing value for that
			' field instead of taking Nothing. Every block below uses the same test.
			If Me.RECIPROCALCONSTITUENTID.Expression Is Nothing = False Then
				fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
			End If
			If Me.RECIPROCALTYPECODEID.Expression Is Nothing = False Then
				fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
			End If
			If Me.RELATIONSHIPTYPECODEID.Expression Is Nothing = False Then
				fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
			End If
			If Me.COPYPRIMARYINFORMATION.Expression Is Nothing = False Then
				fd.COPYPRIMARYINFORMATION = Me.COPYPRIMARYINFORMATION.Get(context)
			End If
			If Me.STARTDATE.Expression Is Nothing = False Then
				fd.STARTDATE = Me.STARTDATE.Get(context)
			End If
			If Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing = False Then
				fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If
			' The match factors are plain Decimal arguments, not nullable. When bound they always
			' write a number, for example 0 rather than an empty value. Leaving the argument
			' unbound is the only way to keep fd's existing factor.
			If Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing = False Then
				fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			End If
			If Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing = False Then
				fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If
			If Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing = False Then
				fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			End If
			If Me.LASTNAME.Expression Is Nothing = False Then
				fd.LASTNAME = Me.LASTNAME.Get(context)
			End If
			If Me.FIRSTNAME.Expression Is Nothing = False Then
				fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
			End If
			If Me.MIDDLENAME.Expression Is Nothing = False Then
				fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
			End If
			If Me.TITLECODEID.Expression Is Nothing = False Then
				fd.TITLECODEID = Me.TITLECODEID.Get(context)
			End If
			If Me.SUFFIXCODEID.Expression Is Nothing = False Then
				fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
			End If
			If Me.NICKNAME.Expression Is Nothing = False Then
				fd.NICKNAME = Me.NICKNAME.Get(context)
			End If
			If Me.MAIDENNAME.Expression Is Nothing = False Then
				fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
			End If
			' The workflow must supply a member of the form data's own GENDERCODEVALUES enum here,
			' not a string or a code id.
			If Me.GENDERCODE.Expression Is Nothing = False Then
				fd.GENDERCODE = Me.GENDERCODE.Get(context)
			End If
			' BIRTHDATE takes a FuzzyDate, unlike STARTDATE, which takes a nullable DateTime, so
			' the two dates cannot be bound from the same kind of expression.
			If Me.BIRTHDATE.Expression Is Nothing = False Then
				fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
			End If
			If Me.HOUSEHOLDCOPYPRIMARYCONTACTINFO.Expression Is Nothing = False Then
				fd.HOUSEHOLDCOPYPRIMARYCONTACTINFO = Me.HOUSEHOLDCOPYPRIMARYCONTACTINFO.Get(context)
			End If
			If Me.SKIP_ADDING_SECURITYGROUPS.Expression Is Nothing = False Then
				fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
			End If
			If Me.SKIP_ADDING_SITES.Expression Is Nothing = False Then
				fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
			End If
			If Me.TITLE2CODEID.Expression Is Nothing = False Then
				fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
			End If
			If Me.SUFFIX2CODEID.Expression Is Nothing = False Then
				fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
			End If
			If Me.INFOSOURCECODEID.Expression Is Nothing = False Then
				fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
			End If
		End Sub
		
		''' <summary>
		''' Supplies the initial form data by passing the service provider and the context record id
		''' to the web API client's LoadData; the activity context is not used. The Global-qualified
		''' path is required because, inside this class, the bare name ConstituentSpouseAddForm
		''' would resolve to this activity rather than to the client class.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentSpouseAddFormData
			'pass the call off to the ConstituentSpouseAddForm load method
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.ConstituentSpouseAddForm.LoadData(provider, contextRecordId)
		End Function
		
		''' <summary>
		''' The display name and description returned here and below are fixed strings, identical in
		''' wording to the other spouse form activities except for the form number.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Spouse Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to add a spouse relationship record to a given constituent record."
			End Get
		End Property
		
		''' <summary>
		''' Marks the created record as a Relationship.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Relationship"
			End Get
		End Property
		
		''' <summary>
		''' Declares the context record as a Constituent. That is the kind of record whose id
		''' arrives as contextRecordId in ExecuteDataFormLoad.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
End Namespace
