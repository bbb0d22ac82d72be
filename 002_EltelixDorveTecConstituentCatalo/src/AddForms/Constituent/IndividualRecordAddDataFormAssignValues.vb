' Copies values from workflow activity input arguments onto an individual-record add form data
' object, one member at a time. Each public InArgument property matches a member of
' IndividualRecordAddDataFormData with the same name. The single override checks whether the
' workflow bound an expression to each argument before evaluating it in the current activity
' context. Unbound arguments are skipped, so the data object keeps whatever it already held for
' those members, while bound ones overwrite it even when the expression evaluates to Nothing. The
' class keeps no state beyond these argument bindings, and no assignment depends on another.
#Region "Imports"

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
#End Region

Namespace AddForms.Constituent

	''' <summary>
	''' Marks the activity as tool-generated and gives the workflow designer toolbox an embedded
	''' .png resource name and a caption for the activity; the class is NotInheritable, so its
	''' argument list can't be extended by a subclass.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualRecordAddDataForm (Assign Values)")> _
	Public NotInheritable Class IndividualRecordAddDataFormAssignValues
		Inherits FormDataAssignValues(Of IndividualRecordAddDataFormData)

		''' <summary>
		''' Each InArgument here is an optional input that a workflow fills by binding an
		''' expression. Its type matches the form data member it feeds, because the value is
		''' assigned without explicit conversion; for example, LASTNAME bound to a String variable
		''' holding "Smith" ends up as fd.LASTNAME = "Smith".
		''' </summary>
		Public Property LASTNAME As InArgument(Of String)
		Public Property FIRSTNAME As InArgument(Of String)
		Public Property MIDDLENAME As InArgument(Of String)
		''' <summary>
		''' Code ID arguments use Nullable(Of Guid), so a bound expression may yield Nothing, and
		''' that Nothing is written through and clears the member; leaving the argument unbound is
		''' the only way to keep the existing value.
		''' </summary>
		Public Property TITLECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property NICKNAME As InArgument(Of String)
		Public Property MAIDENNAME As InArgument(Of String)
		''' <summary>
		''' BIRTHDATE is passed as a FuzzyDate and copied as that type; nothing in this activity
		''' builds, splits or validates the date parts.
		''' </summary>
		Public Property BIRTHDATE As InArgument(Of FuzzyDate)
		''' <summary>
		''' GENDERCODE uses the enumeration nested in the form data type, so only values of that
		''' enumeration can be bound; the spouse gender argument has its own separate nested
		''' enumeration, and the two are not interchangeable.
		''' </summary>
		Public Property GENDERCODE As InArgument(Of IndividualRecordAddDataFormData.GENDERCODEVALUES)
		Public Property MARITALSTATUSCODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' Members with the ADDRESS_ prefix describe the primary address and appear in three
		''' separate runs of this list (core fields here, validation data further down, info source
		''' near the end), so a change to the address set has to be made in each run.
		''' </summary>
		Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
		Public Property ADDRESS_CITY As InArgument(Of String)
		Public Property ADDRESS_STATEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_POSTCODE As InArgument(Of String)
		''' <summary>
		''' Flags such as ADDRESS_DONOTMAIL are Nullable(Of Boolean), so a bound expression can give
		''' True, False or Nothing, and any of the three overwrites fd; only an unbound argument
		''' leaves fd's own value in place.
		''' </summary>
		Public Property ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
		Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' PHONE and PHONE2 are two parallel slots, each a type code plus a number string, and they
		''' are copied independently of each other.
		''' </summary>
		Public Property PHONE_PHONETYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PHONE_NUMBER As InArgument(Of String)
		Public Property PHONE2_PHONETYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PHONE2_NUMBER As InArgument(Of String)
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of System.Nullable(Of Boolean))
		''' <summary>
		''' EXISTINGSPOUSE and SPOUSEID sit next to the SPOUSE_ name and detail fields, and this
		''' activity copies all of them independently; it enforces no rule between an
		''' existing-spouse ID and new-spouse details.
		''' </summary>
		Public Property EXISTINGSPOUSE As InArgument(Of System.Nullable(Of Boolean))
		Public Property SPOUSEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_LASTNAME As InArgument(Of String)
		Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
		Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
		Public Property SPOUSE_TITLECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_NICKNAME As InArgument(Of String)
		Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
		Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
		Public Property SPOUSE_GENDERCODE As InArgument(Of IndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES)
		Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_STARTDATE As InArgument(Of System.Nullable(Of Date))
		Public Property COPYPRIMARYINFORMATION As InArgument(Of System.Nullable(Of Boolean))
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
		''' <summary>
		''' Both soft credit match factors are plain Decimal, not nullable, so a bound expression
		''' always writes a number; no range check is applied here, and a value such as 150 would be
		''' copied unchanged.
		''' </summary>
		Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		''' <summary>
		''' The organization group mirrors the spouse pattern: EXISTINGORGANIZATION and
		''' ORGANIZATIONID appear alongside ORGANIZATION_ name, address, phone and relationship-date
		''' fields, with no consistency check between them in this class.
		''' </summary>
		Public Property EXISTINGORGANIZATION As InArgument(Of System.Nullable(Of Boolean))
		Public Property ORGANIZATIONID As InArgument(Of System.Nullable(Of Guid))
		Public Property ORGANIZATION_NAME As InArgument(Of String)
		Public Property ORGANIZATION_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ORGANIZATION_COUNTRYID As InArgument(Of System.Nullable(Of Guid))
		Public Property ORGANIZATION_ADDRESSBLOCK As InArgument(Of String)
		Public Property ORGANIZATION_CITY As InArgument(Of String)
		Public Property ORGANIZATION_STATEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ORGANIZATION_POSTCODE As InArgument(Of String)
		Public Property ORGANIZATION_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
		Public Property ORGANIZATION_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ORGANIZATION_PHONETYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ORGANIZATION_NUMBER As InArgument(Of String)
		Public Property ORGANIZATION_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ORGANIZATION_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ORGANIZATION_STARTDATE As InArgument(Of System.Nullable(Of Date))
		Public Property ORGANIZATION_ENDDATE As InArgument(Of System.Nullable(Of Date))
		Public Property ISCONTACT As InArgument(Of System.Nullable(Of Boolean))
		Public Property CONTACTTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ISPRIMARYCONTACT As InArgument(Of System.Nullable(Of Boolean))
		Public Property POSITION As InArgument(Of String)
		Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))
		Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' Validation results for the primary address; ADDRESS_CERTIFICATIONDATA is Nullable(Of
		''' Integer) and is copied as the raw number, and ADDRESS_LASTVALIDATIONATTEMPTDATE as a
		''' nullable Date.
		''' </summary>
		Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
		Public Property ADDRESS_DPC As InArgument(Of String)
		Public Property ADDRESS_CART As InArgument(Of String)
		Public Property ADDRESS_LOT As InArgument(Of String)
		Public Property ADDRESS_COUNTYCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of Date))
		Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)
		Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
		''' <summary>
		''' Organization counterparts of the address validation arguments above; the two sets share
		''' the same suffixes and types, so a change to one set usually calls for the same change to
		''' the other.
		''' </summary>
		Public Property ORGANIZATION_OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
		Public Property ORGANIZATION_DPC As InArgument(Of String)
		Public Property ORGANIZATION_CART As InArgument(Of String)
		Public Property ORGANIZATION_LOT As InArgument(Of String)
		Public Property ORGANIZATION_COUNTYCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ORGANIZATION_CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ORGANIZATION_LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of Date))
		Public Property ORGANIZATION_VALIDATIONMESSAGE As InArgument(Of String)
		Public Property ORGANIZATION_CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
		''' <summary>
		''' Household and spouse relationship flags, again Nullable(Of Boolean) with the same
		''' bound-or-skipped behaviour as the other flags.
		''' </summary>
		Public Property ISSPOUSERELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))
		Public Property HOUSEHOLDCOPYPRIMARYCONTACTINFO As InArgument(Of System.Nullable(Of Boolean))
		Public Property JOBCATEGORYCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property CAREERLEVELCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ORGANIZATION_INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' Second title and suffix code IDs for the individual and the spouse are listed here,
		''' apart from the first title and suffix arguments, but they are handled exactly like them.
		''' </summary>
		Public Property TITLE2CODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SUFFIX2CODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_TITLE2CODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_SUFFIX2CODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' SKIP_ADDING_SITES pairs with SKIP_ADDING_SECURITYGROUPS as a nullable opt-out flag; this
		''' class only copies it, and what the flag does is decided wherever the form data is later
		''' used.
		''' </summary>
		Public Property SKIP_ADDING_SITES As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Receives the form data object to fill. For each argument, the Expression test tells
		''' whether the workflow bound anything, and only then does Get(context) evaluate it within
		''' this activity's execution context. The method returns nothing and only changes fd, so fd
		''' must not be Nothing, and every argument property must hold an InArgument instance, since
		''' .Expression is read on each. With only FIRSTNAME bound to "Ann" and SPOUSEID bound to an
		''' expression returning Nothing, fd.FIRSTNAME becomes "Ann", fd.SPOUSEID becomes Nothing,
		''' and every other member stays as it was.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As IndividualRecordAddDataFormData)

			' The guard tests Expression, not the evaluated value, so an argument bound to an
			' expression that yields Nothing or an empty string still overwrites fd; this is what
			' separates "not supplied" from "supplied as empty".
			If LASTNAME.Expression IsNot Nothing Then fd.LASTNAME = LASTNAME.Get(context)
			If FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
			If MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
			If TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
			If SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
			If NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = NICKNAME.Get(context)
			If MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
			' BIRTHDATE and GENDERCODE are not wrapped in Nullable here, so when bound they always
			' write a concrete value of their type; when unbound, fd keeps its prior value.
			If BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
			If GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
			If MARITALSTATUSCODEID.Expression IsNot Nothing Then fd.MARITALSTATUSCODEID = MARITALSTATUSCODEID.Get(context)
			If ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
			If ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
			If ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
			If ADDRESS_CITY.Expression IsNot Nothing Then fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
			If ADDRESS_STATEID.Expression IsNot Nothing Then fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
			If ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
			If ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
			If ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = ADDRESS_DONOTMAILREASONCODEID.Get(context)
			' Each phone slot's type code and number are guarded separately, so binding only
			' PHONE_NUMBER updates the number and leaves PHONE_PHONETYPECODEID as it was in fd.
			If PHONE_PHONETYPECODEID.Expression IsNot Nothing Then fd.PHONE_PHONETYPECODEID = PHONE_PHONETYPECODEID.Get(context)
			If PHONE_NUMBER.Expression IsNot Nothing Then fd.PHONE_NUMBER = PHONE_NUMBER.Get(context)
			If PHONE2_PHONETYPECODEID.Expression IsNot Nothing Then fd.PHONE2_PHONETYPECODEID = PHONE2_PHONETYPECODEID.Get(context)
			If PHONE2_NUMBER.Expression IsNot Nothing Then fd.PHONE2_NUMBER = PHONE2_NUMBER.Get(context)
			If EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			If EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
			' Statements run top to bottom in declaration order, but no assignment reads another
			' member, so within this method their order does not change fd's final state.
			If SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
			' Spouse members are set one by one; binding EXISTINGSPOUSE to True does not stop the
			' SPOUSE_ name fields from being written if those arguments are bound too.
			If EXISTINGSPOUSE.Expression IsNot Nothing Then fd.EXISTINGSPOUSE = EXISTINGSPOUSE.Get(context)
			If SPOUSEID.Expression IsNot Nothing Then fd.SPOUSEID = SPOUSEID.Get(context)
			If SPOUSE_LASTNAME.Expression IsNot Nothing Then fd.SPOUSE_LASTNAME = SPOUSE_LASTNAME.Get(context)
			If SPOUSE_FIRSTNAME.Expression IsNot Nothing Then fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
			If SPOUSE_MIDDLENAME.Expression IsNot Nothing Then fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
			If SPOUSE_TITLECODEID.Expression IsNot Nothing Then fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
			If SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
			If SPOUSE_NICKNAME.Expression IsNot Nothing Then fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
			If SPOUSE_MAIDENNAME.Expression IsNot Nothing Then fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
			If SPOUSE_BIRTHDATE.Expression IsNot Nothing Then fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
			If SPOUSE_GENDERCODE.Expression IsNot Nothing Then fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
			If SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
			If SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
			If SPOUSE_STARTDATE.Expression IsNot Nothing Then fd.SPOUSE_STARTDATE = SPOUSE_STARTDATE.Get(context)
			If COPYPRIMARYINFORMATION.Expression IsNot Nothing Then fd.COPYPRIMARYINFORMATION = COPYPRIMARYINFORMATION.Get(context)
			If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			' A bound match factor expression must produce a Decimal; an unbound one leaves fd's
			' existing factor, which may be the type's default of zero if nothing else set it.
			If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			' As with the spouse, the organization flag and ID are copied without reference to the
			' ORGANIZATION_ detail fields that follow.
			If EXISTINGORGANIZATION.Expression IsNot Nothing Then fd.EXISTINGORGANIZATION = EXISTINGORGANIZATION.Get(context)
			If ORGANIZATIONID.Expression IsNot Nothing Then fd.ORGANIZATIONID = ORGANIZATIONID.Get(context)
			If ORGANIZATION_NAME.Expression IsNot Nothing Then fd.ORGANIZATION_NAME = ORGANIZATION_NAME.Get(context)
			If ORGANIZATION_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ORGANIZATION_ADDRESSTYPECODEID = ORGANIZATION_ADDRESSTYPECODEID.Get(context)
			If ORGANIZATION_COUNTRYID.Expression IsNot Nothing Then fd.ORGANIZATION_COUNTRYID = ORGANIZATION_COUNTRYID.Get(context)
			If ORGANIZATION_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ORGANIZATION_ADDRESSBLOCK = ORGANIZATION_ADDRESSBLOCK.Get(context)
			If ORGANIZATION_CITY.Expression IsNot Nothing Then fd.ORGANIZATION_CITY = ORGANIZATION_CITY.Get(context)
			If ORGANIZATION_STATEID.Expression IsNot Nothing Then fd.ORGANIZATION_STATEID = ORGANIZATION_STATEID.Get(context)
			If ORGANIZATION_POSTCODE.Expression IsNot Nothing Then fd.ORGANIZATION_POSTCODE = ORGANIZATION_POSTCODE.Get(context)
			If ORGANIZATION_DONOTMAIL.Expression IsNot Nothing Then fd.ORGANIZATION_DONOTMAIL = ORGANIZATION_DONOTMAIL.Get(context)
			If ORGANIZATION_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.ORGANIZATION_DONOTMAILREASONCODEID = ORGANIZATION_DONOTMAILREASONCODEID.Get(context)
			If ORGANIZATION_PHONETYPECODEID.Expression IsNot Nothing Then fd.ORGANIZATION_PHONETYPECODEID = ORGANIZATION_PHONETYPECODEID.Get(context)
			If ORGANIZATION_NUMBER.Expression IsNot Nothing Then fd.ORGANIZATION_NUMBER = ORGANIZATION_NUMBER.Get(context)
			If ORGANIZATION_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.ORGANIZATION_RELATIONSHIPTYPECODEID = ORGANIZATION_RELATIONSHIPTYPECODEID.Get(context)
			If ORGANIZATION_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.ORGANIZATION_RECIPROCALTYPECODEID = ORGANIZATION_RECIPROCALTYPECODEID.Get(context)
			If ORGANIZATION_STARTDATE.Expression IsNot Nothing Then fd.ORGANIZATION_STARTDATE = ORGANIZATION_STARTDATE.Get(context)
			If ORGANIZATION_ENDDATE.Expression IsNot Nothing Then fd.ORGANIZATION_ENDDATE = ORGANIZATION_ENDDATE.Get(context)
			If ISCONTACT.Expression IsNot Nothing Then fd.ISCONTACT = ISCONTACT.Get(context)
			If CONTACTTYPECODEID.Expression IsNot Nothing Then fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
			If ISPRIMARYCONTACT.Expression IsNot Nothing Then fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
			If POSITION.Expression IsNot Nothing Then fd.POSITION = POSITION.Get(context)
			If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
			If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
			' Validation data is copied exactly as bound, with no check that it agrees with the
			' address fields assigned earlier in this method.
			If ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then fd.ADDRESS_OMITFROMVALIDATION = ADDRESS_OMITFROMVALIDATION.Get(context)
			If ADDRESS_DPC.Expression IsNot Nothing Then fd.ADDRESS_DPC = ADDRESS_DPC.Get(context)
			If ADDRESS_CART.Expression IsNot Nothing Then fd.ADDRESS_CART = ADDRESS_CART.Get(context)
			If ADDRESS_LOT.Expression IsNot Nothing Then fd.ADDRESS_LOT = ADDRESS_LOT.Get(context)
			If ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then fd.ADDRESS_COUNTYCODEID = ADDRESS_COUNTYCODEID.Get(context)
			If ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
			If ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
			If ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.ADDRESS_VALIDATIONMESSAGE = ADDRESS_VALIDATIONMESSAGE.Get(context)
			If ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then fd.ADDRESS_CERTIFICATIONDATA = ADDRESS_CERTIFICATIONDATA.Get(context)
			' The organization validation assignments follow the same order as the address ones,
			' member for member.
			If ORGANIZATION_OMITFROMVALIDATION.Expression IsNot Nothing Then fd.ORGANIZATION_OMITFROMVALIDATION = ORGANIZATION_OMITFROMVALIDATION.Get(context)
			If ORGANIZATION_DPC.Expression IsNot Nothing Then fd.ORGANIZATION_DPC = ORGANIZATION_DPC.Get(context)
			If ORGANIZATION_CART.Expression IsNot Nothing Then fd.ORGANIZATION_CART = ORGANIZATION_CART.Get(context)
			If ORGANIZATION_LOT.Expression IsNot Nothing Then fd.ORGANIZATION_LOT = ORGANIZATION_LOT.Get(context)
			If ORGANIZATION_COUNTYCODEID.Expression IsNot Nothing Then fd.ORGANIZATION_COUNTYCODEID = ORGANIZATION_COUNTYCODEID.Get(context)
			If ORGANIZATION_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.ORGANIZATION_CONGRESSIONALDISTRICTCODEID = ORGANIZATION_CONGRESSIONALDISTRICTCODEID.Get(context)
			If ORGANIZATION_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.ORGANIZATION_LASTVALIDATIONATTEMPTDATE = ORGANIZATION_LASTVALIDATIONATTEMPTDATE.Get(context)
			If ORGANIZATION_VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.ORGANIZATION_VALIDATIONMESSAGE = ORGANIZATION_VALIDATIONMESSAGE.Get(context)
			If ORGANIZATION_CERTIFICATIONDATA.Expression IsNot Nothing Then fd.ORGANIZATION_CERTIFICATIONDATA = ORGANIZATION_CERTIFICATIONDATA.Get(context)
			' Flags here follow the same three-way nullable rule: True, False or Nothing when
			' bound, untouched when unbound.
			If ISSPOUSERELATIONSHIP.Expression IsNot Nothing Then fd.ISSPOUSERELATIONSHIP = ISSPOUSERELATIONSHIP.Get(context)
			If HOUSEHOLDCOPYPRIMARYCONTACTINFO.Expression IsNot Nothing Then fd.HOUSEHOLDCOPYPRIMARYCONTACTINFO = HOUSEHOLDCOPYPRIMARYCONTACTINFO.Get(context)
			If JOBCATEGORYCODEID.Expression IsNot Nothing Then fd.JOBCATEGORYCODEID = JOBCATEGORYCODEID.Get(context)
			If CAREERLEVELCODEID.Expression IsNot Nothing Then fd.CAREERLEVELCODEID = CAREERLEVELCODEID.Get(context)
			If ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then fd.ADDRESS_INFOSOURCECODEID = ADDRESS_INFOSOURCECODEID.Get(context)
			If ORGANIZATION_INFOSOURCECODEID.Expression IsNot Nothing Then fd.ORGANIZATION_INFOSOURCECODEID = ORGANIZATION_INFOSOURCECODEID.Get(context)
			' Second title and suffix values are assigned after the spouse and organization blocks
			' but do not depend on them.
			If TITLE2CODEID.Expression IsNot Nothing Then fd.TITLE2CODEID = TITLE2CODEID.Get(context)
			If SUFFIX2CODEID.Expression IsNot Nothing Then fd.SUFFIX2CODEID = SUFFIX2CODEID.Get(context)
			If SPOUSE_TITLE2CODEID.Expression IsNot Nothing Then fd.SPOUSE_TITLE2CODEID = SPOUSE_TITLE2CODEID.Get(context)
			If SPOUSE_SUFFIX2CODEID.Expression IsNot Nothing Then fd.SPOUSE_SUFFIX2CODEID = SPOUSE_SUFFIX2CODEID.Get(context)
			' A new form data member needs both an InArgument property and a guarded line like
			' this one; without both, a workflow has no way to set it through this activity.
			If SKIP_ADDING_SITES.Expression IsNot Nothing Then fd.SKIP_ADDING_SITES = SKIP_ADDING_SITES.Get(context)
		End Sub
	End Class
End Namespace
