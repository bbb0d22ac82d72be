' Wraps a constituent batch row edit form as a workflow activity with one input argument per form
' field, so a workflow can load a batch row record and set chosen fields on it.
' ExecuteDataFormLoad fetches the existing form data for a record id through the web API client,
' using the provider the base class hands it. AssignValuesToFormData then copies onto a form data
' object only those arguments that have an expression bound, leaving every other field as it was.
' The three catalog properties return fixed text naming the form, describing it and giving its
' record type.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow

Namespace EditForms.ConstituentBatchRow
	''' <summary>
	''' Activity for the Constituent Batch Row edit form 9 dataform.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm9")> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<DesignerAttribute(GetType(EditFormDesigner))> _
	Public NotInheritable Class ConstituentBatchRowEditForm9
		Inherits EditForm(Of ConstituentBatchRowEditForm9Data)

		''' <summary>
		''' ISORGANIZATION, GENDERCODE, SPOUSE_GENDERCODE and
		''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE are typed with enums nested in the form data
		''' class. A bound expression must therefore yield one of those enum values, and the value
		''' is copied onto fd without any conversion.
		''' </summary>
		Public Property ISORGANIZATION As InArgument(Of ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES)
		''' <summary>
		''' Each argument name matches a property on ConstituentBatchRowEditForm9Data, and
		''' AssignValuesToFormData pairs them by hand. Adding a field means adding it in three
		''' places: the argument here, a copy block in AssignValuesToFormData, and the data class
		''' property. Otherwise the value is either never set or does not compile.
		''' </summary>
		Public Property KEYNAME As InArgument(Of String)
		Public Property FIRSTNAME As InArgument(Of String)
		Public Property MIDDLENAME As InArgument(Of String)
		Public Property MAIDENNAME As InArgument(Of String)
		Public Property NICKNAME As InArgument(Of String)
		''' <summary>
		''' Code table and record references are Nullable(Of Guid). If an expression is bound but
		''' evaluates to Nothing, the fd field is cleared. If no expression is bound, the fd field
		''' keeps its prior value. Those are two distinct outcomes.
		''' </summary>
		Public Property TITLECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' FuzzyDate and MonthDay arguments, like this one and ADDRESS_STARTDATE, carry the
		''' platform's own date types. Their values are copied onto fd exactly as the expression
		''' produces them.
		''' </summary>
		Public Property BIRTHDATE As InArgument(Of FuzzyDate)
		Public Property GENDERCODE As InArgument(Of ConstituentBatchRowEditForm9Data.GENDERCODEVALUES)
		Public Property WEBADDRESS As InArgument(Of String)
		Public Property INDUSTRYCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PARENTCORPID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' Counts such as NUMEMPLOYEES and NUMSUBSIDIARIES are Nullable(Of Int32). This activity
		''' applies no range check, so any Int32 the expression yields, including zero or a negative
		''' number, reaches fd unchanged.
		''' </summary>
		Public Property NUMEMPLOYEES As InArgument(Of System.Nullable(Of Int32))
		Public Property NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Int32))
		''' <summary>
		''' The ADDRESS_ group maps onto flat address fields of the form data rather than onto a
		''' nested address object. Each field is bound and copied independently, so setting only
		''' ADDRESS_CITY changes the city and leaves the rest of the address as loaded.
		''' </summary>
		Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
		Public Property ADDRESS_CITY As InArgument(Of String)
		Public Property ADDRESS_STATEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_POSTCODE As InArgument(Of String)
		''' <summary>
		''' ADDRESS_DONOTMAIL and ADDRESS_DONOTMAILREASONCODEID, declared further down, are separate
		''' arguments. Nothing here requires a reason when the flag is set, or clears the reason
		''' when the flag is cleared.
		''' </summary>
		Public Property ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
		Public Property ADDRESS_COUNTYCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
		Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_REGIONCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of DateTime))
		Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)
		Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Int32))
		''' <summary>
		''' The primary email type and address are separate arguments. Binding the address without
		''' the type leaves the type as it already was on fd.
		''' </summary>
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		Public Property CUSTOMIDENTIFIER As InArgument(Of String)
		''' <summary>
		''' SEQUENCE is copied like any other nullable integer. This activity does not generate or
		''' validate it.
		''' </summary>
		Public Property SEQUENCE As InArgument(Of System.Nullable(Of Int32))
		Public Property ADDRESS_CART As InArgument(Of String)
		Public Property ADDRESS_DPC As InArgument(Of String)
		Public Property ADDRESS_LOT As InArgument(Of String)
		Public Property ADDRESS_STARTDATE As InArgument(Of MonthDay)
		Public Property ADDRESS_ENDDATE As InArgument(Of MonthDay)
		''' <summary>
		''' Addressee and salutation each take a pair: a name format type code and a name format
		''' function id. Each member of a pair is copied on its own, with no check that the two
		''' agree.
		''' </summary>
		Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' ISDECEASED and DECEASEDDATE are independent arguments. Setting the date does not set the
		''' flag here, and the reverse is also true.
		''' </summary>
		Public Property ISDECEASED As InArgument(Of System.Nullable(Of Boolean))
		Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
		''' <summary>
		''' The EDUCATIONALHISTORY_ arguments, including the later catalog, award, source and date
		''' fields, all target flat fields of one education record on the form data.
		''' </summary>
		Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of System.Nullable(Of Boolean))
		Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
		Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of System.Nullable(Of Int32))
		Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of FuzzyDate)
		''' <summary>
		''' SPOUSEID and the SPOUSE_ name fields are separate arguments, and the activity copies
		''' whichever ones are bound. It does not choose between referencing an existing record and
		''' describing a new one.
		''' </summary>
		Public Property SPOUSEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_KEYNAME As InArgument(Of String)
		Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
		Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
		Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
		Public Property SPOUSE_NICKNAME As InArgument(Of String)
		Public Property SPOUSE_TITLECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentBatchRowEditForm9Data.SPOUSE_GENDERCODEVALUES)
		Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		''' <summary>
		''' The three SPOUSE_COPY_ flags are nullable Booleans. They are passed through to fd with
		''' the same bound-or-untouched rule as every other argument, and the activity itself copies
		''' no address, phone or email data.
		''' </summary>
		Public Property SPOUSE_COPY_ADDRESS As InArgument(Of System.Nullable(Of Boolean))
		Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of System.Nullable(Of Boolean))
		Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))
		''' <summary>
		''' The PRIMARYBUSINESS_ group mirrors the constituent fields for a related organization,
		''' covering its relationship codes, name, phone, email, address and organization details,
		''' under prefixed names.
		''' </summary>
		Public Property PRIMARYBUSINESSID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of String)
		Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_PHONE_NUMBER As InArgument(Of String)
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_CITY As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_STATEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_CART As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_DPC As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_LOT As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
		Public Property PRIMARYBUSINESS_INDUSTRYCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_NUMEMPLOYEES As InArgument(Of System.Nullable(Of Int32))
		Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Int32))
		Public Property PRIMARYBUSINESS_WEBADDRESS As InArgument(Of String)
		Public Property PRIMARYBUSINESS_PARENTCORPID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' CONSTIT_SECURITY_ATTRIBUTEID and CONSTITUENT_SITEID are plain nullable Guids here.
		''' Whatever id the expression yields is placed on fd without lookup.
		''' </summary>
		Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' GROUPTYPEID, GROUPSTARTDATE and GROUPDESCRIPTION are three independent arguments.
		''' GROUPSTARTDATE is a Nullable(Of DateTime) rather than a FuzzyDate.
		''' </summary>
		Public Property GROUPTYPEID As InArgument(Of System.Nullable(Of Guid))
		Public Property GROUPSTARTDATE As InArgument(Of System.Nullable(Of DateTime))
		Public Property GROUPDESCRIPTION As InArgument(Of String)
		''' <summary>
		''' These two reason code arguments are declared after the group fields, away from their
		''' address groups. The copy blocks below follow this declaration order, which has no effect
		''' because no block reads another.
		''' </summary>
		Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As InArgument(Of System.Nullable(Of Int32))
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As InArgument(Of FuzzyDate)
		Public Property EDUCATIONALHISTORY_COMMENT As InArgument(Of String)
		Public Property EDUCATIONALHISTORY_DATEGRADUATED As InArgument(Of FuzzyDate)
		Public Property EDUCATIONALHISTORY_DATELEFT As InArgument(Of FuzzyDate)
		Public Property EDUCATIONALHISTORY_LEVELCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_REASONCODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' PRIMARYBUSINESS_ISPRIMARYORGANIZATION and ISPRIMARYORGANIZATION are separate nullable
		''' flags. Each is copied to its own fd field.
		''' </summary>
		Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As InArgument(Of System.Nullable(Of Boolean))
		Public Property ISPRIMARYORGANIZATION As InArgument(Of System.Nullable(Of Boolean))
		Public Property CONSTITUENT_SITEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' ADDRESS_HISTORICALSTARTDATE is a Nullable(Of DateTime), unlike ADDRESS_STARTDATE, which
		''' is a MonthDay.
		''' </summary>
		Public Property ADDRESS_HISTORICALSTARTDATE As InArgument(Of System.Nullable(Of DateTime))

		''' <summary>
		''' Copies workflow argument values onto fd, one guarded block per argument, with each block
		''' testing whether an expression is bound. For example, suppose KEYNAME is bound to an
		''' expression yielding "Smith", TITLECODEID is bound to one yielding Nothing, and FIRSTNAME
		''' is unbound. Then fd.KEYNAME becomes "Smith", fd.TITLECODEID becomes Nothing, and
		''' fd.FIRSTNAME keeps whatever value fd already held. The blocks share no state, so their
		''' order does not change the result.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentBatchRowEditForm9Data)
			' The test is on Expression, not on the evaluated value. This is what separates "not
			' supplied" from "supplied as Nothing": only an unbound argument is skipped.
			If (Me.ISORGANIZATION.Expression IsNot Nothing) Then
				' Get evaluates the bound expression against this CodeActivityContext. It is the
				' same call in every block, so each value reflects the workflow state at the
				' moment this method runs.
				fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
			End If

			If (Me.KEYNAME.Expression IsNot Nothing) Then
				fd.KEYNAME = Me.KEYNAME.Get(context)
			End If

			If (Me.FIRSTNAME.Expression IsNot Nothing) Then
				fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
			End If

			If (Me.MIDDLENAME.Expression IsNot Nothing) Then
				fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
			End If

			If (Me.MAIDENNAME.Expression IsNot Nothing) Then
				fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
			End If

			If (Me.NICKNAME.Expression IsNot Nothing) Then
				fd.NICKNAME = Me.NICKNAME.Get(context)
			End If

			If (Me.TITLECODEID.Expression IsNot Nothing) Then
				fd.TITLECODEID = Me.TITLECODEID.Get(context)
			End If

			If (Me.SUFFIXCODEID.Expression IsNot Nothing) Then
				fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
			End If

			If (Me.BIRTHDATE.Expression IsNot Nothing) Then
				fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
			End If

			' GENDERCODE is an enum, not nullable. Whenever it is bound, fd.GENDERCODE is
			' overwritten with the enum value; when it is unbound, the existing value stays.
			If (Me.GENDERCODE.Expression IsNot Nothing) Then
				fd.GENDERCODE = Me.GENDERCODE.Get(context)
			End If

			If (Me.WEBADDRESS.Expression IsNot Nothing) Then
				fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
			End If

			If (Me.INDUSTRYCODEID.Expression IsNot Nothing) Then
				fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
			End If

			If (Me.PARENTCORPID.Expression IsNot Nothing) Then
				fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
			End If

			If (Me.NUMEMPLOYEES.Expression IsNot Nothing) Then
				fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
			End If

			If (Me.NUMSUBSIDIARIES.Expression IsNot Nothing) Then
				fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
			End If

			If (Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing) Then
				fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
			End If

			If (Me.ADDRESS_COUNTRYID.Expression IsNot Nothing) Then
				fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
			End If

			If (Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing) Then
				fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
			End If

			If (Me.ADDRESS_CITY.Expression IsNot Nothing) Then
				fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
			End If

			If (Me.ADDRESS_STATEID.Expression IsNot Nothing) Then
				fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
			End If

			If (Me.ADDRESS_POSTCODE.Expression IsNot Nothing) Then
				fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
			End If

			' The flag is copied here, and its reason code is copied much later in the method. The
			' two assignments are not linked.
			If (Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing) Then
				fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
			End If

			If (Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing) Then
				fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
			End If

			If (Me.ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing) Then
				fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
			End If

			If (Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing) Then
				fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
			End If

			If (Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing) Then
				fd.ADDRESS_STATEHOUSEDISTRICTCODEID = Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
			End If

			If (Me.ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing) Then
				fd.ADDRESS_STATESENATEDISTRICTCODEID = Me.ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
			End If

			If (Me.ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing) Then
				fd.ADDRESS_LOCALPRECINCTCODEID = Me.ADDRESS_LOCALPRECINCTCODEID.Get(context)
			End If

			If (Me.ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing) Then
				fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
			End If

			If (Me.ADDRESS_REGIONCODEID.Expression IsNot Nothing) Then
				fd.ADDRESS_REGIONCODEID = Me.ADDRESS_REGIONCODEID.Get(context)
			End If

			If (Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing) Then
				fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
			End If

			If (Me.ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing) Then
				fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
			End If

			If (Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing) Then
				fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
			End If

			If (Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing) Then
				fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If

			If (Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing) Then
				fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
			End If

			If (Me.CUSTOMIDENTIFIER.Expression IsNot Nothing) Then
				fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
			End If

			' SEQUENCE follows the same rule as the other nullable integers: it is overwritten
			' only when bound, with Nothing allowed.
			If (Me.SEQUENCE.Expression IsNot Nothing) Then
				fd.SEQUENCE = Me.SEQUENCE.Get(context)
			End If

			If (Me.ADDRESS_CART.Expression IsNot Nothing) Then
				fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
			End If

			If (Me.ADDRESS_DPC.Expression IsNot Nothing) Then
				fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
			End If

			If (Me.ADDRESS_LOT.Expression IsNot Nothing) Then
				fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
			End If

			' MonthDay start and end values are copied separately. No ordering between start and
			' end is enforced here.
			If (Me.ADDRESS_STARTDATE.Expression IsNot Nothing) Then
				fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
			End If

			If (Me.ADDRESS_ENDDATE.Expression IsNot Nothing) Then
				fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
			End If

			If (Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing) Then
				fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
			End If

			If (Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing) Then
				fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
			End If

			If (Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing) Then
				fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
			End If

			If (Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing) Then
				fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
			End If

			If (Me.ISDECEASED.Expression IsNot Nothing) Then
				fd.ISDECEASED = Me.ISDECEASED.Get(context)
			End If

			If (Me.DECEASEDDATE.Expression IsNot Nothing) Then
				fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
			End If

			' This enum status is assigned directly and, unlike the nullable fields, cannot be
			' cleared to Nothing through this argument.
			If (Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
			End If

			' SPOUSEID is copied alongside the spouse name fields that follow. Which of them is
			' used when both are set is not decided in this method.
			If (Me.SPOUSEID.Expression IsNot Nothing) Then
				fd.SPOUSEID = Me.SPOUSEID.Get(context)
			End If

			If (Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing) Then
				fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
			End If

			If (Me.SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing) Then
				fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
			End If

			If (Me.SPOUSE_KEYNAME.Expression IsNot Nothing) Then
				fd.SPOUSE_KEYNAME = Me.SPOUSE_KEYNAME.Get(context)
			End If

			If (Me.SPOUSE_FIRSTNAME.Expression IsNot Nothing) Then
				fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
			End If

			If (Me.SPOUSE_MIDDLENAME.Expression IsNot Nothing) Then
				fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
			End If

			If (Me.SPOUSE_MAIDENNAME.Expression IsNot Nothing) Then
				fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
			End If

			If (Me.SPOUSE_NICKNAME.Expression IsNot Nothing) Then
				fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
			End If

			If (Me.SPOUSE_TITLECODEID.Expression IsNot Nothing) Then
				fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
			End If

			If (Me.SPOUSE_SUFFIXCODEID.Expression IsNot Nothing) Then
				fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
			End If

			If (Me.SPOUSE_GENDERCODE.Expression IsNot Nothing) Then
				fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
			End If

			If (Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing) Then
				fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
			End If

			If (Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing) Then
				fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If

			If (Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing) Then
				fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
			End If

			' The copy flags are only stored on fd here. No address, phone or email values are
			' duplicated by this activity.
			If (Me.SPOUSE_COPY_ADDRESS.Expression IsNot Nothing) Then
				fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
			End If

			If (Me.SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing) Then
				fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
			End If

			If (Me.SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing) Then
				fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
			End If

			' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ detail fields are copied independently,
			' in the same way as the spouse block.
			If (Me.PRIMARYBUSINESSID.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESSID = Me.PRIMARYBUSINESSID.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_ADDRESS_CITY.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_ADDRESS_CITY = Me.PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_ADDRESS_STATEID.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_ADDRESS_STATEID = Me.PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
			End If

			' The security attribute id passes straight through, with no check that it refers to
			' an existing attribute.
			If (Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing) Then
				fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
			End If

			If (Me.GROUPTYPEID.Expression IsNot Nothing) Then
				fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
			End If

			If (Me.GROUPSTARTDATE.Expression IsNot Nothing) Then
				fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
			End If

			If (Me.GROUPDESCRIPTION.Expression IsNot Nothing) Then
				fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
			End If

			' The reason code is set independently of ADDRESS_DONOTMAIL, so binding only one of
			' them changes only that field.
			If (Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing) Then
				fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
			End If

			If (Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_COMMENT = Me.EDUCATIONALHISTORY_COMMENT.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_DATEGRADUATED = Me.EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_DATELEFT = Me.EDUCATIONALHISTORY_DATELEFT.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_LEVELCODEID = Me.EDUCATIONALHISTORY_LEVELCODEID.Get(context)
			End If

			If (Me.EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing) Then
				fd.EDUCATIONALHISTORY_REASONCODEID = Me.EDUCATIONALHISTORY_REASONCODEID.Get(context)
			End If

			' The business's primary organization flag and the constituent's own
			' ISPRIMARYORGANIZATION are kept as two fields on fd.
			If (Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression IsNot Nothing) Then
				fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
			End If

			If (Me.ISPRIMARYORGANIZATION.Expression IsNot Nothing) Then
				fd.ISPRIMARYORGANIZATION = Me.ISPRIMARYORGANIZATION.Get(context)
			End If

			If (Me.CONSTITUENT_SITEID.Expression IsNot Nothing) Then
				fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
			End If

			' This is the final block. Any argument declared above but not given a block like this
			' one would never reach fd.
			If (Me.ADDRESS_HISTORICALSTARTDATE.Expression IsNot Nothing) Then
				fd.ADDRESS_HISTORICALSTARTDATE = Me.ADDRESS_HISTORICALSTARTDATE.Get(context)
			End If

		End Sub

		''' <summary>
		''' Returns the existing form data for recordId by calling the web API client's LoadData
		''' with the provider supplied by the base class. The client class is named in full because
		''' this activity has the same simple name, ConstituentBatchRowEditForm9, inside this
		''' namespace. An unqualified call would therefore resolve to this activity class or become
		''' ambiguous with the imported client namespace.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentBatchRowEditForm9Data
			Dim returnValue As ConstituentBatchRowEditForm9Data

			' recordId is passed through as a string with no parsing or validation here. Any
			' exception thrown by LoadData propagates to the caller, because nothing here catches
			' it.
			returnValue = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm9.LoadData(provider, recordId)

			' The loaded object is returned unchanged. Argument values are not applied in this
			' function; that copying happens only in AssignValuesToFormData.
			Return returnValue

		End Function

		''' <summary>
		''' Fixed catalog name for this activity. No argument or record value affects it.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Batch Row Edit Form 9"
			End Get
		End Property

		''' <summary>
		''' Fixed description text returned to the base class, independent of any loaded data.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edit Dataform for Constituent batch records."
			End Get
		End Property

		''' <summary>
		''' Fixed record type text, the same for every instance and every recordId.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Batch Row"
			End Get
		End Property


	End Class
End Namespace
