Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace AddForms.ConstituentBatchRow

	''' <summary>
	''' The GeneratedCode attribute tags this class as tool output, and code analysis tools read
	''' that tag. NotInheritable means the argument set can change only by editing this class, not
	''' by deriving from it. The generic base is closed over ConstituentBatchRowAddForm3Data, which
	''' fixes the type of fd in the override at the end of the class. The toolbox attribute receives
	''' a type, an embedded image resource name and a caption, and none of these affect how values
	''' are copied.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchRowAddForm3 (Assign Values)")>
	Public NotInheritable Class ConstituentBatchRowAddForm3AssignValues
		Inherits FormDataAssignValues(Of Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm3Data)

		''' <summary>
		''' The enum-typed arguments (ISORGANIZATION, GENDERCODE, SPOUSE_GENDERCODE and
		''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE) are not Nullable. A bound expression
		''' therefore always writes one of the enum's values and can never write Nothing.
		''' </summary>
		Public Property [ISORGANIZATION] As InArgument(Of Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm3Data.ISORGANIZATIONVALUES)

		''' <summary>
		''' Workflow XAML binds arguments by property name, so renaming any of these properties
		''' breaks saved workflows that set the old name. Each property name also matches the fd
		''' member it is copied to. A rename therefore has to be applied to both the declaration and
		''' the assignment line.
		''' </summary>
		Public Property [KEYNAME] As InArgument(Of String)

		''' <summary>
		''' FIRSTNAME and the other String arguments have three outcomes. Bound to an expression
		''' that yields text, they write that text. Bound to one that yields Nothing, they write
		''' Nothing. Left unbound, the field keeps its value. So a name already in fd can be cleared
		''' only by binding the argument to Nothing, not by leaving it unbound.
		''' </summary>
		Public Property [FIRSTNAME] As InArgument(Of String)

		''' <summary>
		''' MIDDLENAME, MAIDENNAME and NICKNAME do not depend on FIRSTNAME or KEYNAME. The copy
		''' method never derives one name part from another, so a workflow must bind each part it
		''' wants set.
		''' </summary>
		Public Property [MIDDLENAME] As InArgument(Of String)

		Public Property [MAIDENNAME] As InArgument(Of String)

		Public Property [NICKNAME] As InArgument(Of String)

		''' <summary>
		''' TITLECODEID and the other Nullable(Of Guid) arguments carry id values. A bound
		''' expression that yields Nothing writes Nothing and so clears an id that fd already held.
		''' This is the only way to clear one, because an unbound argument is skipped.
		''' </summary>
		Public Property [TITLECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [SUFFIXCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' BIRTHDATE is typed FuzzyDate rather than Date, and the value moves into fd in that type.
		''' This class neither builds nor inspects a FuzzyDate, so fd receives whatever value the
		''' bound expression yields.
		''' </summary>
		Public Property [BIRTHDATE] As InArgument(Of FuzzyDate)

		Public Property [GENDERCODE] As InArgument(Of Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm3Data.GENDERCODEVALUES)

		''' <summary>
		''' WEBADDRESS is a plain String that is not parsed or normalized on its way to fd. It
		''' arrives exactly as bound.
		''' </summary>
		Public Property [WEBADDRESS] As InArgument(Of String)

		Public Property [INDUSTRYCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' PARENTCORPID is copied on its own line. Nothing here checks it against INDUSTRYCODEID or
		''' ISORGANIZATION. PRIMARYBUSINESS_PARENTCORPID is a separate argument that writes a
		''' separate field.
		''' </summary>
		Public Property [PARENTCORPID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [NUMEMPLOYEES] As InArgument(Of System.Nullable(Of Integer))

		Public Property [NUMSUBSIDIARIES] As InArgument(Of System.Nullable(Of Integer))

		''' <summary>
		''' The ADDRESS_ arguments map one to one onto flat ADDRESS_ members of fd. No address
		''' object is built here. Every part of the address, from type and country through the
		''' district codes and validation fields, is its own argument in the designer and its own
		''' line in the copy method.
		''' </summary>
		Public Property [ADDRESS_ADDRESSTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [ADDRESS_COUNTRYID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [ADDRESS_ADDRESSBLOCK] As InArgument(Of String)

		Public Property [ADDRESS_CITY] As InArgument(Of String)

		Public Property [ADDRESS_STATEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [ADDRESS_POSTCODE] As InArgument(Of String)

		''' <summary>
		''' ADDRESS_DONOTMAIL is a Nullable Boolean, so binding False and binding Nothing leave
		''' different values in fd. ADDRESS_DONOTMAILREASONCODEID is declared much further down and
		''' copied on its own line. Setting the flag neither requires a reason nor fills one in.
		''' </summary>
		Public Property [ADDRESS_DONOTMAIL] As InArgument(Of System.Nullable(Of Boolean))

		Public Property [ADDRESS_COUNTYCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [ADDRESS_OMITFROMVALIDATION] As InArgument(Of System.Nullable(Of Boolean))

		Public Property [ADDRESS_CONGRESSIONALDISTRICTCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [ADDRESS_STATEHOUSEDISTRICTCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [ADDRESS_STATESENATEDISTRICTCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [ADDRESS_LOCALPRECINCTCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [ADDRESS_INFOSOURCECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [ADDRESS_REGIONCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' ADDRESS_VALIDATIONMESSAGE, ADDRESS_LASTVALIDATIONATTEMPTDATE and
		''' ADDRESS_CERTIFICATIONDATA are plain inputs to this class. It computes none of them and
		''' copies whatever the workflow binds. A workflow that binds them therefore supplies that
		''' validation state itself.
		''' </summary>
		Public Property [ADDRESS_VALIDATIONMESSAGE] As InArgument(Of String)

		Public Property [ADDRESS_LASTVALIDATIONATTEMPTDATE] As InArgument(Of System.Nullable(Of Date))

		Public Property [ADDRESS_CERTIFICATIONDATA] As InArgument(Of System.Nullable(Of Integer))

		''' <summary>
		''' The email type id and the email address string are separate arguments. Binding the
		''' address without the type leaves fd's type id as it was, and the reverse also holds.
		''' </summary>
		Public Property [EMAILADDRESS_EMAILADDRESSTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [EMAILADDRESS_EMAILADDRESS] As InArgument(Of String)

		Public Property [CUSTOMIDENTIFIER] As InArgument(Of String)

		Public Property [SEQUENCE] As InArgument(Of System.Nullable(Of Integer))

		''' <summary>
		''' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT are Strings copied verbatim, with no format or
		''' length enforced here.
		''' </summary>
		Public Property [ADDRESS_CART] As InArgument(Of String)

		Public Property [ADDRESS_DPC] As InArgument(Of String)

		Public Property [ADDRESS_LOT] As InArgument(Of String)

		''' <summary>
		''' ADDRESS_STARTDATE and ADDRESS_ENDDATE are MonthDay values copied on separate lines.
		''' Neither is compared with the other, so an end that falls before the start reaches fd
		''' unchanged.
		''' </summary>
		Public Property [ADDRESS_STARTDATE] As InArgument(Of MonthDay)

		Public Property [ADDRESS_ENDDATE] As InArgument(Of MonthDay)

		''' <summary>
		''' The addressee and the salutation each take a pair of ids: a name format type code id and
		''' a name format function id. Each id in the two pairs is copied on its own. Binding only
		''' the type id of a pair leaves its function id at whatever fd held.
		''' </summary>
		Public Property [PRIMARYADDRESSEE_NAMEFORMATTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYSALUTATION_NAMEFORMATTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYSALUTATION_NAMEFORMATFUNCTIONID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [ISDECEASED] As InArgument(Of System.Nullable(Of Boolean))

		Public Property [DECEASEDDATE] As InArgument(Of FuzzyDate)

		''' <summary>
		''' The EDUCATIONALHISTORY_ arguments are split between this block and a later block that
		''' follows GROUPDESCRIPTION. The copy lines in the method follow the same split order.
		''' Position in the class has no effect on what is written.
		''' </summary>
		Public Property [EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [EDUCATIONALHISTORY_ISPRIMARYRECORD] As InArgument(Of System.Nullable(Of Boolean))

		Public Property [EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE] As InArgument(Of Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)

		Public Property [EDUCATIONALHISTORY_CLASSOF] As InArgument(Of System.Nullable(Of Integer))

		Public Property [EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [EDUCATIONALHISTORY_STARTDATE] As InArgument(Of FuzzyDate)

		''' <summary>
		''' The SPOUSE_ arguments mirror the constituent's name, code and email arguments under a
		''' SPOUSE_ prefix, and each writes only the prefixed fd member. Binding SPOUSE_FIRSTNAME
		''' therefore never changes FIRSTNAME, and no value is shared between the two sets.
		''' </summary>
		Public Property [SPOUSEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [SPOUSE_RELATIONSHIPTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [SPOUSE_RECIPROCALTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [SPOUSE_KEYNAME] As InArgument(Of String)

		Public Property [SPOUSE_FIRSTNAME] As InArgument(Of String)

		Public Property [SPOUSE_MIDDLENAME] As InArgument(Of String)

		Public Property [SPOUSE_MAIDENNAME] As InArgument(Of String)

		Public Property [SPOUSE_NICKNAME] As InArgument(Of String)

		Public Property [SPOUSE_TITLECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [SPOUSE_SUFFIXCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [SPOUSE_GENDERCODE] As InArgument(Of Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm3Data.SPOUSE_GENDERCODEVALUES)

		Public Property [SPOUSE_BIRTHDATE] As InArgument(Of FuzzyDate)

		Public Property [SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [SPOUSE_EMAILADDRESS_EMAILADDRESS] As InArgument(Of String)

		Public Property [SPOUSE_COPY_ADDRESS] As InArgument(Of System.Nullable(Of Boolean))

		Public Property [SPOUSE_COPY_PHONENUMBER] As InArgument(Of System.Nullable(Of Boolean))

		Public Property [SPOUSE_COPY_EMAILADDRESS] As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' The PRIMARYBUSINESS_ arguments repeat relationship, name, phone, email, address and
		''' organization fields under their own prefix. As with the spouse set, each writes only its
		''' prefixed fd member. NUMEMPLOYEES and PRIMARYBUSINESS_NUMEMPLOYEES never affect each
		''' other.
		''' </summary>
		Public Property [PRIMARYBUSINESSID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_RELATIONSHIPTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_RECIPROCALTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_KEYNAME] As InArgument(Of String)

		Public Property [PRIMARYBUSINESS_PHONE_PHONETYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' PRIMARYBUSINESS_PHONE_NUMBER is a String copied verbatim. It is not combined with the
		''' phone country id or formatted against it.
		''' </summary>
		Public Property [PRIMARYBUSINESS_PHONE_NUMBER] As InArgument(Of String)

		Public Property [PRIMARYBUSINESS_PHONE_COUNTRYID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS] As InArgument(Of String)

		Public Property [PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_ADDRESS_COUNTRYID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK] As InArgument(Of String)

		Public Property [PRIMARYBUSINESS_ADDRESS_CITY] As InArgument(Of String)

		Public Property [PRIMARYBUSINESS_ADDRESS_STATEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_ADDRESS_POSTCODE] As InArgument(Of String)

		Public Property [PRIMARYBUSINESS_ADDRESS_CART] As InArgument(Of String)

		Public Property [PRIMARYBUSINESS_ADDRESS_DPC] As InArgument(Of String)

		Public Property [PRIMARYBUSINESS_ADDRESS_LOT] As InArgument(Of String)

		Public Property [PRIMARYBUSINESS_ADDRESS_DONOTMAIL] As InArgument(Of System.Nullable(Of Boolean))

		Public Property [PRIMARYBUSINESS_INDUSTRYCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_NUMEMPLOYEES] As InArgument(Of System.Nullable(Of Integer))

		Public Property [PRIMARYBUSINESS_NUMSUBSIDIARIES] As InArgument(Of System.Nullable(Of Integer))

		Public Property [PRIMARYBUSINESS_WEBADDRESS] As InArgument(Of String)

		Public Property [PRIMARYBUSINESS_PARENTCORPID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [CONSTIT_SECURITY_ATTRIBUTEID] As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' GROUPTYPEID, GROUPSTARTDATE and GROUPDESCRIPTION are copied on separate lines. A group
		''' description can reach fd with no group type, and the reverse also holds.
		''' </summary>
		Public Property [GROUPTYPEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [GROUPSTARTDATE] As InArgument(Of System.Nullable(Of Date))

		Public Property [GROUPDESCRIPTION] As InArgument(Of String)

		Public Property [EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' EDUCATIONALHISTORY_PREFERREDCLASSYEAR and EDUCATIONALHISTORY_CLASSOF are both Nullable
		''' Integer and do not depend on each other. Binding one never fills in the other.
		''' </summary>
		Public Property [EDUCATIONALHISTORY_PREFERREDCLASSYEAR] As InArgument(Of System.Nullable(Of Integer))

		Public Property [EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE] As InArgument(Of FuzzyDate)

		Public Property [EDUCATIONALHISTORY_COMMENT] As InArgument(Of String)

		''' <summary>
		''' EDUCATIONALHISTORY_DATEGRADUATED and EDUCATIONALHISTORY_DATELEFT are FuzzyDate values
		''' copied separately from EDUCATIONALHISTORY_STARTDATE. No ordering among the three is
		''' checked.
		''' </summary>
		Public Property [EDUCATIONALHISTORY_DATEGRADUATED] As InArgument(Of FuzzyDate)

		Public Property [EDUCATIONALHISTORY_DATELEFT] As InArgument(Of FuzzyDate)

		Public Property [EDUCATIONALHISTORY_LEVELCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [EDUCATIONALHISTORY_REASONCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [ADDRESS_DONOTMAILREASONCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_ISPRIMARYORGANIZATION] As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' ISPRIMARYORGANIZATION is a Nullable Boolean, while ISORGANIZATION, declared first, is a
		''' non-nullable enum. They are different arguments that write different fd members, so
		''' neither value is derived from the other.
		''' </summary>
		Public Property [ISPRIMARYORGANIZATION] As InArgument(Of System.Nullable(Of Boolean))

		Public Property [CONSTITUENT_SITEID] As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' ADDRESS_HISTORICALSTARTDATE is a Nullable Date, unlike ADDRESS_STARTDATE, which is a
		''' MonthDay. The two are copied on separate lines and never compared.
		''' </summary>
		Public Property [ADDRESS_HISTORICALSTARTDATE] As InArgument(Of System.Nullable(Of Date))

		''' <summary>
		''' PRIMARYMEMBER_COPYCONTACTINFO is a Nullable Boolean like the spouse copy flags. fd can
		''' receive True, False or Nothing from a bound expression.
		''' </summary>
		Public Property [PRIMARYMEMBER_COPYCONTACTINFO] As InArgument(Of System.Nullable(Of Boolean))

		Public Property [PRIMARYBUSINESS_JOBTITLE] As InArgument(Of String)

		Public Property [PRIMARYBUSINESS_JOBCATEGORYCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_CAREERLEVELCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' TITLE2CODEID and SUFFIX2CODEID sit beside TITLECODEID and SUFFIXCODEID rather than
		''' replacing them. All four are copied on their own, so a workflow may set both titles, one
		''' of them, or neither.
		''' </summary>
		Public Property [TITLE2CODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [SUFFIX2CODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [SPOUSE_TITLE2CODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [SPOUSE_SUFFIX2CODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_JOBDIVISION] As InArgument(Of String)

		Public Property [PRIMARYBUSINESS_JOBDEPARTMENT] As InArgument(Of String)

		Public Property [PRIMARYBUSINESS_JOBSCHEDULECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [ETHNICITYCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [RELIGIONCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [TARGETCODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [INCOMECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [BIRTHPLACE] As InArgument(Of String)

		''' <summary>
		''' The soft credit group pairs a Nullable Boolean flag with a non-nullable Decimal match
		''' factor. The flag can be written as Nothing, but the factor cannot. Because each is
		''' copied on its own line, binding the factor while the flag is unbound writes the number
		''' and leaves the flag at fd's prior value.
		''' </summary>
		Public Property [PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS] As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Unlike the Nullable properties around it, this match factor is a plain Decimal. When an
		''' expression is bound, a number is always written, and the field can never be set to
		''' Nothing through this argument. To clear the field, leave the argument unbound so fd
		''' keeps its prior value.
		''' </summary>
		Public Property [PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR] As InArgument(Of Decimal)

		Public Property [PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS] As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' As a worked case, suppose fd already holds 0.5. Leaving this argument unbound keeps 0.5,
		''' binding it to 1 writes 1, and binding it to an expression that yields 0 writes 0.
		''' </summary>
		Public Property [PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR] As InArgument(Of Decimal)

		Public Property [PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [EMAILADDRESS_STARTDATE] As InArgument(Of System.Nullable(Of Date))

		Public Property [SPOUSE_EMAILADDRESS_STARTDATE] As InArgument(Of System.Nullable(Of Date))

		Public Property [PRIMARYBUSINESS_EMAILADDRESS_STARTDATE] As InArgument(Of System.Nullable(Of Date))

		Public Property [SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS] As InArgument(Of System.Nullable(Of Boolean))

		Public Property [SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR] As InArgument(Of Decimal)

		Public Property [SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS] As InArgument(Of System.Nullable(Of Boolean))

		Public Property [SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR] As InArgument(Of Decimal)

		''' <summary>
		''' SPOUSE_PRIMARYRECOGNITIONTYPECODEID and SPOUSE_RECIPROCALRECOGNITIONTYPECODEID are
		''' separate ids. Binding only one leaves the other at fd's value.
		''' </summary>
		Public Property [SPOUSE_PRIMARYRECOGNITIONTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [SPOUSE_RECIPROCALRECOGNITIONTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' This copies each bound argument onto fd, one independent line per field. Each line reads
		''' only its own argument and writes only the fd member of the same name. No line checks a
		''' value, converts it, or looks at any other field. Validation, defaults, and the state of
		''' fd before this call are left to the base class and to whatever consumes fd afterwards.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm3Data)
			' The Expression test is what separates "not set in the workflow" from "set to
			' Nothing". An argument with no expression is skipped, so whatever fd already held
			' survives. An argument whose expression evaluates to Nothing is still copied, and it
			' overwrites the field with Nothing. Every line below follows the same rule.
			If Me.ISORGANIZATION.Expression IsNot Nothing Then fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
			' Each line reads only Me and context and writes only fd, so the order of the lines
			' does not change which values end up in fd. For example, suppose KEYNAME is bound to
			' a new surname and FIRSTNAME is unbound. fd.KEYNAME takes the new surname, and
			' fd.FIRSTNAME keeps the given name it already held.
			If Me.KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = Me.KEYNAME.Get(context)
			If Me.FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
			If Me.MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
			If Me.MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
			If Me.NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = Me.NICKNAME.Get(context)
			' Get evaluates the bound expression against this activity's context. Each argument's
			' Get is called at most once per run of this method. An expression with side effects
			' runs once, and only when it is bound.
			If Me.TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = Me.TITLECODEID.Get(context)
			If Me.SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
			If Me.BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
			' The Expression test matters most for enum arguments such as GENDERCODE. Without it,
			' an unbound argument would read as the enum type's default value and overwrite
			' whatever gender code fd already had.
			If Me.GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = Me.GENDERCODE.Get(context)
			If Me.WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
			If Me.INDUSTRYCODEID.Expression IsNot Nothing Then fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
			' If evaluating a bound expression throws, the exception leaves this method at that
			' line. Fields assigned above it keep their new values and fields below keep their
			' prior ones, so fd can end up partly updated.
			If Me.PARENTCORPID.Expression IsNot Nothing Then fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
			' The employee and subsidiary counts are copied without any range check. Zero or
			' negative values reach fd as given, and this applies to the PRIMARYBUSINESS counts as
			' well.
			If Me.NUMEMPLOYEES.Expression IsNot Nothing Then fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
			If Me.NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
			' The address group is copied field by field. Binding only some address arguments
			' leaves the other address fields in fd as they were, so a partially bound address can
			' mix new and prior values.
			If Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
			' ADDRESS_COUNTRYID and ADDRESS_STATEID are copied on separate lines. Nothing checks
			' that the state id goes with the country id.
			If Me.ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
			' ADDRESS_ADDRESSBLOCK and the other address strings are copied as given, with no
			' trimming or length check. An empty string is written as an empty string, not as
			' Nothing.
			If Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
			If Me.ADDRESS_CITY.Expression IsNot Nothing Then fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
			If Me.ADDRESS_STATEID.Expression IsNot Nothing Then fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
			If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
			If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
			If Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
			If Me.ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
			' The district, precinct, info source and region code ids are each a Nullable Guid on
			' its own line. Any subset can be bound, and the rest keep fd's values.
			If Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
			If Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATEHOUSEDISTRICTCODEID = Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
			If Me.ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATESENATEDISTRICTCODEID = Me.ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
			If Me.ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.ADDRESS_LOCALPRECINCTCODEID = Me.ADDRESS_LOCALPRECINCTCODEID.Get(context)
			If Me.ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
			If Me.ADDRESS_REGIONCODEID.Expression IsNot Nothing Then fd.ADDRESS_REGIONCODEID = Me.ADDRESS_REGIONCODEID.Get(context)
			If Me.ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
			' ADDRESS_LASTVALIDATIONATTEMPTDATE is Nullable Date and is copied as given. No time
			' zone or range adjustment happens here.
			If Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
			' ADDRESS_CERTIFICATIONDATA is a Nullable Integer copied as the number bound, with no
			' interpretation of its value here.
			If Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
			If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			' Email addresses are copied as plain strings, including the spouse and business ones.
			' Empty strings and malformed addresses are not checked here.
			If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
			' CUSTOMIDENTIFIER is a String copied verbatim. This method does not test it for
			' uniqueness or format.
			If Me.CUSTOMIDENTIFIER.Expression IsNot Nothing Then fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
			' SEQUENCE is passed through as bound, with no range or uniqueness check. Zero,
			' negative or repeated values reach fd unchanged, and Nothing is written when the
			' expression yields Nothing.
			If Me.SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = Me.SEQUENCE.Get(context)
			If Me.ADDRESS_CART.Expression IsNot Nothing Then fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
			If Me.ADDRESS_DPC.Expression IsNot Nothing Then fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
			If Me.ADDRESS_LOT.Expression IsNot Nothing Then fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
			If Me.ADDRESS_STARTDATE.Expression IsNot Nothing Then fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
			If Me.ADDRESS_ENDDATE.Expression IsNot Nothing Then fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
			If Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
			If Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
			If Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
			If Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
			' ISDECEASED and DECEASEDDATE are copied independently. A date can be set without the
			' flag, and the flag without a date. Nothing here ties the two together.
			If Me.ISDECEASED.Expression IsNot Nothing Then fd.ISDECEASED = Me.ISDECEASED.Get(context)
			If Me.DECEASEDDATE.Expression IsNot Nothing Then fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
			' EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID may be bound without any other education
			' field. The lines that follow neither require nor clear the rest of the education
			' group.
			If Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
			If Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
			If Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
			' Class year values, including EDUCATIONALHISTORY_PREFERREDCLASSYEAR, are copied as
			' bound integers with no range check.
			If Me.EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
			If Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
			If Me.EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
			' SPOUSEID and the spouse name, birth date and email fields are all copied whenever
			' they are bound. No line here makes them mutually exclusive or clears one when
			' another is set.
			If Me.SPOUSEID.Expression IsNot Nothing Then fd.SPOUSEID = Me.SPOUSEID.Get(context)
			' SPOUSE_RELATIONSHIPTYPECODEID and SPOUSE_RECIPROCALTYPECODEID are copied separately.
			' A relationship type can reach fd without its reciprocal type, and no pairing between
			' the two values is checked.
			If Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
			If Me.SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
			If Me.SPOUSE_KEYNAME.Expression IsNot Nothing Then fd.SPOUSE_KEYNAME = Me.SPOUSE_KEYNAME.Get(context)
			If Me.SPOUSE_FIRSTNAME.Expression IsNot Nothing Then fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
			If Me.SPOUSE_MIDDLENAME.Expression IsNot Nothing Then fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
			If Me.SPOUSE_MAIDENNAME.Expression IsNot Nothing Then fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
			If Me.SPOUSE_NICKNAME.Expression IsNot Nothing Then fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
			If Me.SPOUSE_TITLECODEID.Expression IsNot Nothing Then fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
			If Me.SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
			' SPOUSE_GENDERCODE follows the same enum rule as GENDERCODE. It is written only when
			' bound, and a bound value is always a member value, never Nothing.
			If Me.SPOUSE_GENDERCODE.Expression IsNot Nothing Then fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
			If Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing Then fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
			If Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			If Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
			' The three copy flags are Nullable Boolean. A bound expression that evaluates to
			' Nothing writes Nothing rather than False, so fd can carry three states for each
			' flag.
			If Me.SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
			If Me.SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
			If Me.SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
			' PRIMARYBUSINESSID and the business name, phone, email and address fields are copied
			' independently. Binding both the id and the detail fields sends all of them on in fd
			' unchanged.
			If Me.PRIMARYBUSINESSID.Expression IsNot Nothing Then fd.PRIMARYBUSINESSID = Me.PRIMARYBUSINESSID.Get(context)
			' The business relationship and reciprocal type ids follow the same independent
			' copying as the spouse pair above.
			If Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
			If Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
			If Me.PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
			' The phone type, number and country id are three separate lines. Binding the number
			' alone leaves the type and country ids as fd had them.
			If Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
			If Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
			If Me.PRIMARYBUSINESS_PHONE_COUNTRYID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_COUNTRYID = Me.PRIMARYBUSINESS_PHONE_COUNTRYID.Get(context)
			If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
			' The business address follows the same per-field rule as the constituent address.
			' Unbound members keep whatever fd already held.
			If Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
			If Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
			If Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
			If Me.PRIMARYBUSINESS_ADDRESS_CITY.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CITY = Me.PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
			If Me.PRIMARYBUSINESS_ADDRESS_STATEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_STATEID = Me.PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
			If Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
			If Me.PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
			If Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
			If Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
			If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
			' PRIMARYBUSINESS_INDUSTRYCODEID, the two counts, the web address and the parent id
			' are the business-side counterparts of INDUSTRYCODEID through NUMSUBSIDIARIES above.
			' They write only the prefixed fd members.
			If Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
			If Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
			If Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
			If Me.PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
			If Me.PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
			' CONSTIT_SECURITY_ATTRIBUTEID and CONSTITUENT_SITEID are copied like any other Guid
			' argument. No check is made here that the value refers to an existing record.
			If Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
			If Me.GROUPTYPEID.Expression IsNot Nothing Then fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
			' GROUPSTARTDATE and ADDRESS_HISTORICALSTARTDATE are Nullable Date and pass through
			' unmodified, just like the email start dates further down.
			If Me.GROUPSTARTDATE.Expression IsNot Nothing Then fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
			If Me.GROUPDESCRIPTION.Expression IsNot Nothing Then fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
			' The academic catalog ids and the educational program and award code ids are copied
			' side by side. If both an academic catalog program id and a program code id are
			' bound, both reach fd, and nothing here chooses between them.
			If Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
			If Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
			If Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
			If Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
			If Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
			If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
			If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
			If Me.EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_COMMENT = Me.EDUCATIONALHISTORY_COMMENT.Get(context)
			' EDUCATIONALHISTORY_DATEGRADUATED and EDUCATIONALHISTORY_DATELEFT can both be set in
			' the same run. This method does not treat them as alternatives.
			If Me.EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATEGRADUATED = Me.EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
			If Me.EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATELEFT = Me.EDUCATIONALHISTORY_DATELEFT.Get(context)
			If Me.EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_LEVELCODEID = Me.EDUCATIONALHISTORY_LEVELCODEID.Get(context)
			If Me.EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_REASONCODEID = Me.EDUCATIONALHISTORY_REASONCODEID.Get(context)
			' ADDRESS_DONOTMAILREASONCODEID is written whenever it is bound, whatever
			' ADDRESS_DONOTMAIL holds. A reason can therefore sit in fd next to a False or Nothing
			' flag.
			If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
			' The business address reason code follows the same rule relative to
			' PRIMARYBUSINESS_ADDRESS_DONOTMAIL.
			If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
			' PRIMARYBUSINESS_ISPRIMARYORGANIZATION and ISPRIMARYORGANIZATION are separate
			' arguments writing separate fields. Binding one never sets or clears the other.
			If Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
			If Me.ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.ISPRIMARYORGANIZATION = Me.ISPRIMARYORGANIZATION.Get(context)
			If Me.CONSTITUENT_SITEID.Expression IsNot Nothing Then fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
			If Me.ADDRESS_HISTORICALSTARTDATE.Expression IsNot Nothing Then fd.ADDRESS_HISTORICALSTARTDATE = Me.ADDRESS_HISTORICALSTARTDATE.Get(context)
			' PRIMARYMEMBER_COPYCONTACTINFO is copied as a three-state value. This method copies
			' no contact data itself, whatever the flag holds.
			If Me.PRIMARYMEMBER_COPYCONTACTINFO.Expression IsNot Nothing Then fd.PRIMARYMEMBER_COPYCONTACTINFO = Me.PRIMARYMEMBER_COPYCONTACTINFO.Get(context)
			' The job title, category, career level, division, department and schedule arguments
			' are spread across this part of the method and copied independently. Binding only
			' some of them leaves the other job fields as fd held them.
			If Me.PRIMARYBUSINESS_JOBTITLE.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_JOBTITLE = Me.PRIMARYBUSINESS_JOBTITLE.Get(context)
			If Me.PRIMARYBUSINESS_JOBCATEGORYCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_JOBCATEGORYCODEID = Me.PRIMARYBUSINESS_JOBCATEGORYCODEID.Get(context)
			If Me.PRIMARYBUSINESS_CAREERLEVELCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_CAREERLEVELCODEID = Me.PRIMARYBUSINESS_CAREERLEVELCODEID.Get(context)
			If Me.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID = Me.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID.Get(context)
			If Me.TITLE2CODEID.Expression IsNot Nothing Then fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
			If Me.SUFFIX2CODEID.Expression IsNot Nothing Then fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
			If Me.SPOUSE_TITLE2CODEID.Expression IsNot Nothing Then fd.SPOUSE_TITLE2CODEID = Me.SPOUSE_TITLE2CODEID.Get(context)
			If Me.SPOUSE_SUFFIX2CODEID.Expression IsNot Nothing Then fd.SPOUSE_SUFFIX2CODEID = Me.SPOUSE_SUFFIX2CODEID.Get(context)
			If Me.PRIMARYBUSINESS_JOBDIVISION.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_JOBDIVISION = Me.PRIMARYBUSINESS_JOBDIVISION.Get(context)
			If Me.PRIMARYBUSINESS_JOBDEPARTMENT.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_JOBDEPARTMENT = Me.PRIMARYBUSINESS_JOBDEPARTMENT.Get(context)
			If Me.PRIMARYBUSINESS_JOBSCHEDULECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_JOBSCHEDULECODEID = Me.PRIMARYBUSINESS_JOBSCHEDULECODEID.Get(context)
			' The four SIMPLELIST arguments are copied separately from the relationship and
			' reciprocal type arguments of the same prefix. If both forms are bound, both fd
			' fields are set. Nothing here picks one over the other or checks that they agree.
			If Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
			If Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
			If Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
			If Me.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
			' ETHNICITYCODEID, RELIGIONCODEID, TARGETCODEID and INCOMECODEID follow the common
			' Nullable Guid rule. Unbound keeps fd's value, and a bound expression that yields
			' Nothing clears it.
			If Me.ETHNICITYCODEID.Expression IsNot Nothing Then fd.ETHNICITYCODEID = Me.ETHNICITYCODEID.Get(context)
			If Me.RELIGIONCODEID.Expression IsNot Nothing Then fd.RELIGIONCODEID = Me.RELIGIONCODEID.Get(context)
			If Me.TARGETCODEID.Expression IsNot Nothing Then fd.TARGETCODEID = Me.TARGETCODEID.Get(context)
			If Me.INCOMECODEID.Expression IsNot Nothing Then fd.INCOMECODEID = Me.INCOMECODEID.Get(context)
			' BIRTHPLACE is a String copied verbatim and has no link to BIRTHDATE.
			If Me.BIRTHPLACE.Expression IsNot Nothing Then fd.BIRTHPLACE = Me.BIRTHPLACE.Get(context)
			' This flag is written separately from its match factor on the next line. Binding it
			' True with the factor unbound leaves fd's earlier factor in place.
			If Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			' Because the argument is a non-nullable Decimal, binding it always writes a number.
			' Unbinding it is the only way to leave the field as fd had it. The same holds for the
			' other three match factor lines near the end.
			If Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			' The reciprocal soft credit flag and factor form the same kind of pair as the primary
			' ones above, and are just as independent.
			If Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			If Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			' The primary and reciprocal recognition type ids are copied without reference to the
			' soft credit flags. An id can be set while the matching flag is False or Nothing.
			If Me.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
			If Me.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			' The three email start dates are copied separately from the email address lines
			' earlier in the method. A start date can be set for an address that was never bound.
			If Me.EMAILADDRESS_STARTDATE.Expression IsNot Nothing Then fd.EMAILADDRESS_STARTDATE = Me.EMAILADDRESS_STARTDATE.Get(context)
			If Me.SPOUSE_EMAILADDRESS_STARTDATE.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_STARTDATE = Me.SPOUSE_EMAILADDRESS_STARTDATE.Get(context)
			If Me.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE = Me.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE.Get(context)
			' The spouse soft credit flags, factors and recognition ids repeat the business
			' pattern under the SPOUSE_ prefix. None of these lines reads the PRIMARYBUSINESS_
			' values.
			If Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			If Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			If Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			If Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			' SPOUSE_PRIMARYRECOGNITIONTYPECODEID is written whenever it is bound, even if
			' SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS was bound to False.
			If Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
			' A new argument needs both a property declaration and a matching line in this method.
			' A property with no line here can still be bound in a workflow, but its value is
			' never read and fd is left untouched.
			If Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)

		End Sub


	End Class

End Namespace
