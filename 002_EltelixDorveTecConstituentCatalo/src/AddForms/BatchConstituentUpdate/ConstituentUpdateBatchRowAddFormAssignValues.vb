' Copies values bound to a workflow activity's input arguments onto a
' ConstituentUpdateBatchRowAddFormData object. Each public InArgument property mirrors the member
' of the form data type with the same name. The single override, AssignValuesToFormData, walks the
' arguments in declaration order and evaluates each bound expression against the current
' CodeActivityContext. It writes the result into fd, which the generic base FormDataAssignValues
' declares as the override's parameter. Arguments with no bound expression leave their fd member
' untouched. The only state shared is fd itself, which is changed in place.
Imports System
Imports System.Activities

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchConstituentUpdate

Namespace AddForms.BatchConstituentUpdate

	''' <summary>
	''' The toolbox attribute supplies the embedded icon resource and the label shown for this
	''' activity in the designer toolbox. Closing the generic base over
	''' ConstituentUpdateBatchRowAddFormData fixes the type of fd in the override below.
	''' NotInheritable means the activity is used as is rather than subclassed.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentUpdateBatchRowAddForm (Assign Values)")> _
	 Public NotInheritable Class ConstituentUpdateBatchRowAddFormAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentUpdateBatchRowAddFormData)

		''' <summary>
		''' Each property is an input argument that a workflow author may bind to an expression.
		''' Leaving it unbound differs from binding it to an expression that yields Nothing, because
		''' the override copies only arguments whose Expression is set. It writes each one to the
		''' identically named member of fd.
		''' </summary>
		Public Property SEQUENCE As InArgument(Of Integer?)

		Public Property PRIMARYRECORDID As InArgument(Of Guid?)

		''' <summary>
		''' Typed as the nested enumeration of the form data class rather than as a nullable, so a
		''' bound expression must yield one of that enumeration's values and cannot clear the
		''' member.
		''' </summary>
		Public Property CONSTITUENTTYPECODE As InArgument(Of ConstituentUpdateBatchRowAddFormData.CONSTITUENTTYPECODEVALUES)

		''' <summary>
		''' FuzzyDate is copied through unchanged with no conversion to Date. BIRTHDATE,
		''' DECEASEDDATE and SPOUSE_BIRTHDATE use this type, while GROUPSTARTDATE and
		''' BUSINESS_EMAILADDRESSSTARTDATE use Date? instead.
		''' </summary>
		Public Property BIRTHDATE As InArgument(Of FuzzyDate)

		Public Property FIRSTNAME As InArgument(Of String)

		Public Property GENDERCODE As InArgument(Of ConstituentUpdateBatchRowAddFormData.GENDERCODEVALUES)

		''' <summary>
		''' Nullable, so a bound expression may yield Nothing, and that Nothing is written into fd.
		''' An unbound argument leaves fd.GIVESANONYMOUSLY as it was, so the two cases are not
		''' interchangeable.
		''' </summary>
		Public Property GIVESANONYMOUSLY As InArgument(Of Boolean?)

		Public Property KEYNAME As InArgument(Of String)

		Public Property LOOKUP_ID As InArgument(Of String)

		Public Property MAIDENNAME As InArgument(Of String)

		Public Property MIDDLENAME As InArgument(Of String)

		Public Property NICKNAME As InArgument(Of String)

		Public Property SUFFIXCODEID As InArgument(Of Guid?)

		Public Property TITLECODEID As InArgument(Of Guid?)

		Public Property WEBADDRESS As InArgument(Of String)

		Public Property DECEASED As InArgument(Of Boolean?)

		Public Property DECEASEDDATE As InArgument(Of FuzzyDate)

		Public Property CONSTITUENT_SITEID As InArgument(Of Guid?)

		Public Property PROSPECTMANAGERFUNDRAISERID As InArgument(Of Guid?)

		Public Property GROUPTYPEID As InArgument(Of Guid?)

		Public Property GROUPDESCRIPTION As InArgument(Of String)

		Public Property GROUPSTARTDATE As InArgument(Of Date?)

		Public Property ORG_INDUSTRYCODEID As InArgument(Of Guid?)

		Public Property ORG_NUMEMPLOYEES As InArgument(Of Integer?)

		Public Property ORG_NUMSUBSIDIARIES As InArgument(Of Integer?)

		Public Property ORG_PARENTCORPID As InArgument(Of Guid?)

		Public Property MARITALSTATUSCODEID As InArgument(Of Guid?)

		Public Property SPOUSE_ID As InArgument(Of Guid?)

		Public Property SPOUSE_TITLECODEID As InArgument(Of Guid?)

		Public Property SPOUSE_FIRSTNAME As InArgument(Of String)

		Public Property SPOUSE_NICKNAME As InArgument(Of String)

		Public Property SPOUSE_MIDDLENAME As InArgument(Of String)

		Public Property SPOUSE_MAIDENNAME As InArgument(Of String)

		Public Property SPOUSE_LASTNAME As InArgument(Of String)

		Public Property SPOUSE_SUFFIXCODEID As InArgument(Of Guid?)

		Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)

		''' <summary>
		''' Uses its own nested enumeration, separate from the one behind GENDERCODE, so an
		''' expression bound here must produce a SPOUSE_GENDERCODEVALUES value.
		''' </summary>
		Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentUpdateBatchRowAddFormData.SPOUSE_GENDERCODEVALUES)

		Public Property SPOUSE_LOOKUPID As InArgument(Of String)

		Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of Guid?)

		Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of Guid?)

		''' <summary>
		''' This run of BUSINESS_ arguments feeds the matching members of fd one by one. Binding
		''' only some of them, say BUSINESS_NAME and BUSINESS_CITY, updates just those two members
		''' and leaves the rest of the business fields as they were.
		''' </summary>
		Public Property BUSINESS_ID As InArgument(Of Guid?)

		Public Property BUSINESS_ADDRESSBLOCK As InArgument(Of String)

		Public Property BUSINESS_ADDRESSTYPECODEID As InArgument(Of Guid?)

		Public Property BUSINESS_CART As InArgument(Of String)

		Public Property BUSINESS_CITY As InArgument(Of String)

		Public Property BUSINESS_COUNTRYID As InArgument(Of Guid?)

		Public Property BUSINESS_DONOTMAIL As InArgument(Of Boolean?)

		Public Property BUSINESS_DONOTMAILREASONCODEID As InArgument(Of Guid?)

		Public Property BUSINESS_DPC As InArgument(Of String)

		Public Property BUSINESS_EMAILADDRESS As InArgument(Of String)

		Public Property BUSINESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)

		Public Property BUSINESS_INDUSTRYCODEID As InArgument(Of Guid?)

		Public Property BUSINESS_LOOKUPID As InArgument(Of String)

		Public Property BUSINESS_LOT As InArgument(Of String)

		Public Property BUSINESS_NAME As InArgument(Of String)

		Public Property BUSINESS_NUMEMPLOYEES As InArgument(Of Integer?)

		Public Property BUSINESS_NUMSUBSIDIARIES As InArgument(Of Integer?)

		Public Property BUSINESS_PARENTCORPID As InArgument(Of Guid?)

		Public Property BUSINESS_PHONENUMBER As InArgument(Of String)

		Public Property BUSINESS_PHONE_COUNTRYID As InArgument(Of Guid?)

		Public Property BUSINESS_PHONETYPECODEID As InArgument(Of Guid?)

		Public Property BUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of Guid?)

		Public Property BUSINESS_RECIPROCALTYPECODEID As InArgument(Of Guid?)

		Public Property BUSINESS_STATEID As InArgument(Of Guid?)

		Public Property BUSINESS_WEBADDRESS As InArgument(Of String)

		Public Property BUSINESS_POSTCODE As InArgument(Of String)

		''' <summary>
		''' These SIMPLELIST arguments share the Guid? type of SPOUSE_RELATIONSHIPTYPECODEID and its
		''' siblings, but each is copied separately. Binding one member of such a pair sets nothing
		''' on the other.
		''' </summary>
		Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of Guid?)

		Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of Guid?)

		Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of Guid?)

		Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of Guid?)

		Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)

		''' <summary>
		''' Declared as plain Decimal, unlike its nullable neighbours, so a bound expression cannot
		''' yield Nothing here. Leaving the argument unbound is the only way to keep fd's existing
		''' value. The same holds for the other three MATCHFACTOR arguments.
		''' </summary>
		Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

		Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)

		Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

		Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)

		Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)

		Public Property BUSINESS_EMAILADDRESSSTARTDATE As InArgument(Of Date?)

		Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)

		Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

		Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)

		Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

		Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)

		Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)

		''' <summary>
		''' The last argument declared; its copy is also the last step of the override, so
		''' declaration order and assignment order line up throughout the file.
		''' </summary>
		Public Property SPOUSE_IMPORTLOOKUPID As InArgument(Of String)


		''' <summary>
		''' For each argument above, in declaration order, the method checks whether an expression
		''' is bound. If one is, it evaluates it with Get(context) and stores the result in the
		''' same-named member of fd. Example: with FIRSTNAME bound to "Ann", KEYNAME unbound and
		''' DECEASED bound to an expression yielding Nothing, fd.FIRSTNAME becomes "Ann", fd.KEYNAME
		''' keeps its prior value and fd.DECEASED becomes Nothing. Nothing is returned; the effect
		''' is entirely the change to fd.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentUpdateBatchRowAddFormData)

			' Guarding on Expression is what lets an unbound argument leave fd unchanged. Without
			' the guard, the member would be overwritten with whatever Get yields for an argument
			' that has no expression.
			If Me.SEQUENCE.Expression IsNot Nothing Then
				fd.SEQUENCE = Me.SEQUENCE.Get(context)
			End If

			If Me.PRIMARYRECORDID.Expression IsNot Nothing Then
				fd.PRIMARYRECORDID = Me.PRIMARYRECORDID.Get(context)
			End If

			' The enumeration value is stored directly. This method does no range or membership
			' check, so whatever the bound expression produces reaches fd.
			If Me.CONSTITUENTTYPECODE.Expression IsNot Nothing Then
				fd.CONSTITUENTTYPECODE = Me.CONSTITUENTTYPECODE.Get(context)
			End If

			' The FuzzyDate returned by Get is assigned as is, with no validation or conversion in
			' this method.
			If Me.BIRTHDATE.Expression IsNot Nothing Then
				fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
			End If

			If Me.FIRSTNAME.Expression IsNot Nothing Then
				fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
			End If

			If Me.GENDERCODE.Expression IsNot Nothing Then
				fd.GENDERCODE = Me.GENDERCODE.Get(context)
			End If

			If Me.GIVESANONYMOUSLY.Expression IsNot Nothing Then
				fd.GIVESANONYMOUSLY = Me.GIVESANONYMOUSLY.Get(context)
			End If

			If Me.KEYNAME.Expression IsNot Nothing Then
				fd.KEYNAME = Me.KEYNAME.Get(context)
			End If

			' Strings are stored exactly as the bound expression yields them, including an empty
			' string or Nothing. No trimming or length checks happen here.
			If Me.LOOKUP_ID.Expression IsNot Nothing Then
				fd.LOOKUP_ID = Me.LOOKUP_ID.Get(context)
			End If

			If Me.MAIDENNAME.Expression IsNot Nothing Then
				fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
			End If

			If Me.MIDDLENAME.Expression IsNot Nothing Then
				fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
			End If

			If Me.NICKNAME.Expression IsNot Nothing Then
				fd.NICKNAME = Me.NICKNAME.Get(context)
			End If

			If Me.SUFFIXCODEID.Expression IsNot Nothing Then
				fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
			End If

			If Me.TITLECODEID.Expression IsNot Nothing Then
				fd.TITLECODEID = Me.TITLECODEID.Get(context)
			End If

			If Me.WEBADDRESS.Expression IsNot Nothing Then
				fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
			End If

			' DECEASED and DECEASEDDATE are copied independently. A workflow that binds only
			' DECEASEDDATE updates the date while fd.DECEASED keeps whatever value it already had.
			If Me.DECEASED.Expression IsNot Nothing Then
				fd.DECEASED = Me.DECEASED.Get(context)
			End If

			If Me.DECEASEDDATE.Expression IsNot Nothing Then
				fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
			End If

			If Me.CONSTITUENT_SITEID.Expression IsNot Nothing Then
				fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
			End If

			If Me.PROSPECTMANAGERFUNDRAISERID.Expression IsNot Nothing Then
				fd.PROSPECTMANAGERFUNDRAISERID = Me.PROSPECTMANAGERFUNDRAISERID.Get(context)
			End If

			If Me.GROUPTYPEID.Expression IsNot Nothing Then
				fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
			End If

			If Me.GROUPDESCRIPTION.Expression IsNot Nothing Then
				fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
			End If

			' A bound expression yielding Nothing clears fd.GROUPSTARTDATE. Any Date value,
			' including one with a time part, is stored without adjustment.
			If Me.GROUPSTARTDATE.Expression IsNot Nothing Then
				fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
			End If

			If Me.ORG_INDUSTRYCODEID.Expression IsNot Nothing Then
				fd.ORG_INDUSTRYCODEID = Me.ORG_INDUSTRYCODEID.Get(context)
			End If

			' Counts pass through unchanged, so zero or negative values from a bound expression
			' reach fd as given. The same applies to ORG_NUMSUBSIDIARIES and the two BUSINESS_
			' counts.
			If Me.ORG_NUMEMPLOYEES.Expression IsNot Nothing Then
				fd.ORG_NUMEMPLOYEES = Me.ORG_NUMEMPLOYEES.Get(context)
			End If

			If Me.ORG_NUMSUBSIDIARIES.Expression IsNot Nothing Then
				fd.ORG_NUMSUBSIDIARIES = Me.ORG_NUMSUBSIDIARIES.Get(context)
			End If

			If Me.ORG_PARENTCORPID.Expression IsNot Nothing Then
				fd.ORG_PARENTCORPID = Me.ORG_PARENTCORPID.Get(context)
			End If

			If Me.MARITALSTATUSCODEID.Expression IsNot Nothing Then
				fd.MARITALSTATUSCODEID = Me.MARITALSTATUSCODEID.Get(context)
			End If

			' The spouse block starts here. SPOUSE_ID is copied independently of the spouse name
			' and code fields that follow, so setting one does not fill or clear the others.
			If Me.SPOUSE_ID.Expression IsNot Nothing Then
				fd.SPOUSE_ID = Me.SPOUSE_ID.Get(context)
			End If

			If Me.SPOUSE_TITLECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
			End If

			If Me.SPOUSE_FIRSTNAME.Expression IsNot Nothing Then
				fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
			End If

			If Me.SPOUSE_NICKNAME.Expression IsNot Nothing Then
				fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
			End If

			If Me.SPOUSE_MIDDLENAME.Expression IsNot Nothing Then
				fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
			End If

			If Me.SPOUSE_MAIDENNAME.Expression IsNot Nothing Then
				fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
			End If

			If Me.SPOUSE_LASTNAME.Expression IsNot Nothing Then
				fd.SPOUSE_LASTNAME = Me.SPOUSE_LASTNAME.Get(context)
			End If

			If Me.SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then
				fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
			End If

			If Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing Then
				fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
			End If

			' Assigned from the spouse-specific enumeration argument, which matches the type of
			' fd.SPOUSE_GENDERCODE rather than that of fd.GENDERCODE.
			If Me.SPOUSE_GENDERCODE.Expression IsNot Nothing Then
				fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
			End If

			If Me.SPOUSE_LOOKUPID.Expression IsNot Nothing Then
				fd.SPOUSE_LOOKUPID = Me.SPOUSE_LOOKUPID.Get(context)
			End If

			If Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
			End If

			If Me.SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
			End If

			' The business block starts here and mirrors the argument order above, one guarded
			' assignment per member, with no dependency between the steps.
			If Me.BUSINESS_ID.Expression IsNot Nothing Then
				fd.BUSINESS_ID = Me.BUSINESS_ID.Get(context)
			End If

			If Me.BUSINESS_ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.BUSINESS_ADDRESSBLOCK = Me.BUSINESS_ADDRESSBLOCK.Get(context)
			End If

			If Me.BUSINESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.BUSINESS_ADDRESSTYPECODEID = Me.BUSINESS_ADDRESSTYPECODEID.Get(context)
			End If

			If Me.BUSINESS_CART.Expression IsNot Nothing Then
				fd.BUSINESS_CART = Me.BUSINESS_CART.Get(context)
			End If

			If Me.BUSINESS_CITY.Expression IsNot Nothing Then
				fd.BUSINESS_CITY = Me.BUSINESS_CITY.Get(context)
			End If

			If Me.BUSINESS_COUNTRYID.Expression IsNot Nothing Then
				fd.BUSINESS_COUNTRYID = Me.BUSINESS_COUNTRYID.Get(context)
			End If

			If Me.BUSINESS_DONOTMAIL.Expression IsNot Nothing Then
				fd.BUSINESS_DONOTMAIL = Me.BUSINESS_DONOTMAIL.Get(context)
			End If

			If Me.BUSINESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
				fd.BUSINESS_DONOTMAILREASONCODEID = Me.BUSINESS_DONOTMAILREASONCODEID.Get(context)
			End If

			If Me.BUSINESS_DPC.Expression IsNot Nothing Then
				fd.BUSINESS_DPC = Me.BUSINESS_DPC.Get(context)
			End If

			If Me.BUSINESS_EMAILADDRESS.Expression IsNot Nothing Then
				fd.BUSINESS_EMAILADDRESS = Me.BUSINESS_EMAILADDRESS.Get(context)
			End If

			If Me.BUSINESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.BUSINESS_EMAILADDRESSTYPECODEID = Me.BUSINESS_EMAILADDRESSTYPECODEID.Get(context)
			End If

			If Me.BUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then
				fd.BUSINESS_INDUSTRYCODEID = Me.BUSINESS_INDUSTRYCODEID.Get(context)
			End If

			If Me.BUSINESS_LOOKUPID.Expression IsNot Nothing Then
				fd.BUSINESS_LOOKUPID = Me.BUSINESS_LOOKUPID.Get(context)
			End If

			If Me.BUSINESS_LOT.Expression IsNot Nothing Then
				fd.BUSINESS_LOT = Me.BUSINESS_LOT.Get(context)
			End If

			If Me.BUSINESS_NAME.Expression IsNot Nothing Then
				fd.BUSINESS_NAME = Me.BUSINESS_NAME.Get(context)
			End If

			If Me.BUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then
				fd.BUSINESS_NUMEMPLOYEES = Me.BUSINESS_NUMEMPLOYEES.Get(context)
			End If

			If Me.BUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then
				fd.BUSINESS_NUMSUBSIDIARIES = Me.BUSINESS_NUMSUBSIDIARIES.Get(context)
			End If

			If Me.BUSINESS_PARENTCORPID.Expression IsNot Nothing Then
				fd.BUSINESS_PARENTCORPID = Me.BUSINESS_PARENTCORPID.Get(context)
			End If

			If Me.BUSINESS_PHONENUMBER.Expression IsNot Nothing Then
				fd.BUSINESS_PHONENUMBER = Me.BUSINESS_PHONENUMBER.Get(context)
			End If

			If Me.BUSINESS_PHONE_COUNTRYID.Expression IsNot Nothing Then
				fd.BUSINESS_PHONE_COUNTRYID = Me.BUSINESS_PHONE_COUNTRYID.Get(context)
			End If

			If Me.BUSINESS_PHONETYPECODEID.Expression IsNot Nothing Then
				fd.BUSINESS_PHONETYPECODEID = Me.BUSINESS_PHONETYPECODEID.Get(context)
			End If

			If Me.BUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.BUSINESS_RELATIONSHIPTYPECODEID = Me.BUSINESS_RELATIONSHIPTYPECODEID.Get(context)
			End If

			If Me.BUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.BUSINESS_RECIPROCALTYPECODEID = Me.BUSINESS_RECIPROCALTYPECODEID.Get(context)
			End If

			If Me.BUSINESS_STATEID.Expression IsNot Nothing Then
				fd.BUSINESS_STATEID = Me.BUSINESS_STATEID.Get(context)
			End If

			If Me.BUSINESS_WEBADDRESS.Expression IsNot Nothing Then
				fd.BUSINESS_WEBADDRESS = Me.BUSINESS_WEBADDRESS.Get(context)
			End If

			If Me.BUSINESS_POSTCODE.Expression IsNot Nothing Then
				fd.BUSINESS_POSTCODE = Me.BUSINESS_POSTCODE.Get(context)
			End If

			' The SIMPLELIST members are assigned after, and separately from, the plain
			' relationship code members. If a workflow binds both, each receives its own evaluated
			' value.
			If Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
				fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
			End If

			If Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
				fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
			End If

			If Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
				fd.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
			End If

			If Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
				fd.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
			End If

			If Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
				fd.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If

			' Because the argument is a non-nullable Decimal, a bound expression always gives fd a
			' concrete number, such as 0.5 or 0, never Nothing.
			If Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
				fd.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			End If

			If Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
				fd.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If

			If Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
				fd.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			End If

			If Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
				fd.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
			End If

			If Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
				fd.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			End If

			' A nullable date: when bound, Nothing is stored as Nothing and any Date is stored as
			' given.
			If Me.BUSINESS_EMAILADDRESSSTARTDATE.Expression IsNot Nothing Then
				fd.BUSINESS_EMAILADDRESSSTARTDATE = Me.BUSINESS_EMAILADDRESSSTARTDATE.Get(context)
			End If

			If Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
				fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If

			If Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
				fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			End If

			If Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
				fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If

			If Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
				fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			End If

			If Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
			End If

			If Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			End If

			' The final step. When the method returns, fd holds bound values for the arguments
			' that had expressions and its prior values everywhere else, and later processing of
			' fd sees that mix.
			If Me.SPOUSE_IMPORTLOOKUPID.Expression IsNot Nothing Then
				fd.SPOUSE_IMPORTLOOKUPID = Me.SPOUSE_IMPORTLOOKUPID.Get(context)
			End If

		End Sub

	End Class


End Namespace
