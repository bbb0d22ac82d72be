' Adds an individual constituent from a workflow by filling an IndividualRecordAddFormData object
' from the activity's input arguments. ExecuteDataFormLoad gets a form-data object from the web
' API client's LoadData call, using only the provider. AssignValuesToFormData copies each bound
' argument onto the form-data object it receives, field for field under the same name. Arguments
' left unbound do not touch their field, so that field keeps whatever the passed-in object already
' carried. The overridden read-only properties return fixed catalog text describing the form.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Constituent

	''' <summary>
	''' This dataform template is used to add individuals, including biographical and contact information.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
		"IndividualRecordAddForm")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
	Public NotInheritable Class IndividualRecordAddForm
				Inherits AddForm(Of IndividualRecordAddFormData)

#Region " Properties "

		''' <summary>
		''' Each property is a workflow input whose Expression decides whether
		''' AssignValuesToFormData writes the matching form-data field; an argument with no
		''' expression is skipped entirely rather than written as Nothing.
		''' </summary>
		Public Property LASTNAME As InArgument(Of String)
		Public Property FIRSTNAME As InArgument(Of String)
		Public Property MIDDLENAME As InArgument(Of String)
		Public Property MAIDENNAME As InArgument(Of String)
		Public Property NICKNAME As InArgument(Of String)
		''' <summary>
		''' Code-table and lookup references are nullable Guid values, so a bound expression that
		''' yields Nothing clears the field instead of leaving it alone.
		''' </summary>
		Public Property MARITALSTATUSCODEID As InArgument(Of Guid?)
		Public Property TITLECODEID As InArgument(Of Guid?)
		Public Property TITLE2CODEID As InArgument(Of Guid?)
		Public Property SUFFIXCODEID As InArgument(Of Guid?)
		Public Property SUFFIX2CODEID As InArgument(Of Guid?)
		''' <summary>
		''' Uses the enum nested in the form-data type, so a bound value is assigned directly with
		''' no conversion or lookup.
		''' </summary>
		Public Property GENDERCODE As InArgument(Of IndividualRecordAddFormData.GENDERCODEVALUES)
		''' <summary>
		''' FuzzyDate is passed through unchanged; no date parsing or range check happens in this
		''' activity.
		''' </summary>
		Public Property BIRTHDATE As InArgument(Of FuzzyDate)
		Public Property PICTURE As InArgument(Of Byte())
		Public Property PICTURETHUMBNAIL As InArgument(Of Byte())
		Public Property WEBADDRESS As InArgument(Of String)
		''' <summary>
		''' The ADDRESS_, PHONE_ and EMAILADDRESS_ prefixes are kept as they stand so each argument
		''' lines up by name with its form-data field.
		''' </summary>
		Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of Guid?)
		Public Property ADDRESS_COUNTRYID As InArgument(Of Guid?)
		Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
		Public Property ADDRESS_CITY As InArgument(Of String)
		Public Property ADDRESS_STATEID As InArgument(Of Guid?)
		Public Property ADDRESS_POSTCODE As InArgument(Of String)
		Public Property ADDRESS_DONOTMAIL As InArgument(Of Boolean?)
		Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Guid?)
		Public Property PHONE_PHONETYPECODEID As InArgument(Of Guid?)
		Public Property PHONE_NUMBER As InArgument(Of String)
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
		Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		''' <summary>
		''' The nullable Boolean flags have three states once bound: True, False, or Nothing, and
		''' each is written as is.
		''' </summary>
		Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Boolean?)
		Public Property JOBTITLE As InArgument(Of String)
		Public Property OMITFROMVALIDATION As InArgument(Of Boolean?)
		Public Property DPC As InArgument(Of String)
		Public Property CART As InArgument(Of String)
		Public Property LOT As InArgument(Of String)
		Public Property COUNTYCODEID As InArgument(Of Guid?)
		Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)
		Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Date?)
		Public Property VALIDATIONMESSAGE As InArgument(Of String)
		''' <summary>
		''' Nullable Integer; a bound expression producing Nothing clears the field, while an
		''' unbound argument leaves it as it was.
		''' </summary>
		Public Property CERTIFICATIONDATA As InArgument(Of Integer?)
		Public Property SKIP_ADDING_SITES As InArgument(Of Boolean?)
		Public Property INFOSOURCECODEID As InArgument(Of Guid?)

#End Region

#Region " Protected Overrides "

		''' <summary>
		''' The test is on Expression, not on the evaluated value, so binding matters rather than
		''' content: if FIRSTNAME is bound to an empty string and NICKNAME is unbound, fd.FIRSTNAME
		''' becomes empty while fd.NICKNAME keeps its prior value.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As IndividualRecordAddFormData)
			' Get(context) evaluates the bound expression in the current activity context, so it
			' is only called inside the guard.
			If (LASTNAME.Expression IsNot Nothing) Then fd.LASTNAME = LASTNAME.Get(context)
			If (FIRSTNAME.Expression IsNot Nothing) Then fd.FIRSTNAME = FIRSTNAME.Get(context)
			If (MIDDLENAME.Expression IsNot Nothing) Then fd.MIDDLENAME = MIDDLENAME.Get(context)
			If (MAIDENNAME.Expression IsNot Nothing) Then fd.MAIDENNAME = MAIDENNAME.Get(context)
			If (NICKNAME.Expression IsNot Nothing) Then fd.NICKNAME = NICKNAME.Get(context)
			If (MARITALSTATUSCODEID.Expression IsNot Nothing) Then fd.MARITALSTATUSCODEID = MARITALSTATUSCODEID.Get(context)
			If (TITLECODEID.Expression IsNot Nothing) Then fd.TITLECODEID = TITLECODEID.Get(context)
			If (TITLE2CODEID.Expression IsNot Nothing) Then fd.TITLE2CODEID = TITLE2CODEID.Get(context)
			If (SUFFIXCODEID.Expression IsNot Nothing) Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
			If (SUFFIX2CODEID.Expression IsNot Nothing) Then fd.SUFFIX2CODEID = SUFFIX2CODEID.Get(context)
			' GENDERCODE is not nullable, so once bound it always overwrites the field with a
			' concrete enum member.
			If (GENDERCODE.Expression IsNot Nothing) Then fd.GENDERCODE = GENDERCODE.Get(context)
			If (BIRTHDATE.Expression IsNot Nothing) Then fd.BIRTHDATE = BIRTHDATE.Get(context)
			' The byte array returned by the argument is assigned straight to the field; no size
			' or format check is made here.
			If (PICTURE.Expression IsNot Nothing) Then fd.PICTURE = PICTURE.Get(context)
			If (PICTURETHUMBNAIL.Expression IsNot Nothing) Then fd.PICTURETHUMBNAIL = PICTURETHUMBNAIL.Get(context)
			If (WEBADDRESS.Expression IsNot Nothing) Then fd.WEBADDRESS = WEBADDRESS.Get(context)
			If (ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing) Then fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
			If (ADDRESS_COUNTRYID.Expression IsNot Nothing) Then fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
			If (ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing) Then fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
			If (ADDRESS_CITY.Expression IsNot Nothing) Then fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
			If (ADDRESS_STATEID.Expression IsNot Nothing) Then fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
			If (ADDRESS_POSTCODE.Expression IsNot Nothing) Then fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
			If (ADDRESS_DONOTMAIL.Expression IsNot Nothing) Then fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
			If (ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing) Then fd.ADDRESS_DONOTMAILREASONCODEID = ADDRESS_DONOTMAILREASONCODEID.Get(context)
			If (PHONE_PHONETYPECODEID.Expression IsNot Nothing) Then fd.PHONE_PHONETYPECODEID = PHONE_PHONETYPECODEID.Get(context)
			If (PHONE_NUMBER.Expression IsNot Nothing) Then fd.PHONE_NUMBER = PHONE_NUMBER.Get(context)
			If (EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing) Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			If (EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing) Then fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
			If (SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing) Then fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
			If (JOBTITLE.Expression IsNot Nothing) Then fd.JOBTITLE = JOBTITLE.Get(context)
			If (OMITFROMVALIDATION.Expression IsNot Nothing) Then fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
			If (DPC.Expression IsNot Nothing) Then fd.DPC = DPC.Get(context)
			If (CART.Expression IsNot Nothing) Then fd.CART = CART.Get(context)
			If (LOT.Expression IsNot Nothing) Then fd.LOT = LOT.Get(context)
			If (COUNTYCODEID.Expression IsNot Nothing) Then fd.COUNTYCODEID = COUNTYCODEID.Get(context)
			If (CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing) Then fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
			If (LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing) Then fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
			If (VALIDATIONMESSAGE.Expression IsNot Nothing) Then fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
			If (CERTIFICATIONDATA.Expression IsNot Nothing) Then fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
			If (SKIP_ADDING_SITES.Expression IsNot Nothing) Then fd.SKIP_ADDING_SITES = SKIP_ADDING_SITES.Get(context)
			' INFOSOURCECODEID is the last field copied; any new argument added to the class needs
			' its own guarded line here, or it will never reach the form data.
			If (INFOSOURCECODEID.Expression IsNot Nothing) Then fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)

		End Sub

		''' <summary>
		''' Neither context nor contextRecordId is used; the load depends only on the provider
		''' passed in.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As IndividualRecordAddFormData
			' The Global-qualified name is needed because inside this class the bare name
			' IndividualRecordAddForm would resolve to this activity class rather than to the web
			' API client type.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualRecordAddForm.LoadData(provider)
		End Function

#End Region

		''' <summary>
		''' CatalogSpecName and CatalogSpecDescription return fixed strings, so renaming the form
		''' means editing these literals.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Individual Record Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add individuals, including biographical and contact information."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' The record type is the fixed string "Constituent", which matches the namespace
				' this form sits in.
				Return "Constituent"
			End Get
		End Property

		''' <summary>
		''' Returns an empty string as the context record type; this fits with ExecuteDataFormLoad,
		''' which does not use the contextRecordId it is given.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

	End Class

End Namespace
