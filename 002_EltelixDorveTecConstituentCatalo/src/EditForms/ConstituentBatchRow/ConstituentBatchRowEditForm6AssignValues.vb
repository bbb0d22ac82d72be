' Copies values from workflow arguments onto a ConstituentBatchRowEditForm6Data object, as an
' activity that a workflow author can drop into a workflow. Each public property is an InArgument
' that the author may bind to an expression or leave unbound. AssignValuesToFormData is handed the
' running CodeActivityContext and the target form data, and walks the arguments in declaration
' order. It writes a field only when the matching argument has an expression. Unbound arguments
' leave that field of the form data exactly as it arrived, so one activity can change a few fields
' without clearing the rest.
#Region "Namespaces"

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace EditForms.ConstituentBatchRow

	''' <exclude/>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchRowEditForm6 (Assign Values)")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentBatchRowEditForm6AssignValues
		Inherits FormDataAssignValues(Of ConstituentBatchRowEditForm6Data)

#Region "Arguments"

		''' <exclude/>
		Public Property ISORGANIZATION As InArgument(Of ConstituentBatchRowEditForm6Data.ISORGANIZATIONVALUES)

		''' <exclude/>
		Public Property KEYNAME As InArgument(Of String)

		''' <exclude/>
		Public Property FIRSTNAME As InArgument(Of String)

		''' <exclude/>
		Public Property MIDDLENAME As InArgument(Of String)

		''' <exclude/>
		Public Property MAIDENNAME As InArgument(Of String)

		''' <exclude/>
		Public Property NICKNAME As InArgument(Of String)

		''' <exclude/>
		Public Property TITLECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property SUFFIXCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property BIRTHDATE As InArgument(Of FuzzyDate)

		''' <exclude/>
		Public Property GENDERCODE As InArgument(Of ConstituentBatchRowEditForm6Data.GENDERCODEVALUES)

		''' <exclude/>
		Public Property WEBADDRESS As InArgument(Of String)

		''' <exclude/>
		Public Property INDUSTRYCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PARENTCORPID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property NUMEMPLOYEES As InArgument(Of System.Int32?)

		''' <exclude/>
		Public Property NUMSUBSIDIARIES As InArgument(Of System.Int32?)

		''' <exclude/>
		Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property ADDRESS_COUNTRYID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_CITY As InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_STATEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property ADDRESS_POSTCODE As InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_DONOTMAIL As InArgument(Of System.Boolean?)

		''' <exclude/>
		Public Property ADDRESS_COUNTYCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of System.Boolean?)

		''' <exclude/>
		Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property ADDRESS_STATESENATEDISTRICTCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property ADDRESS_LOCALPRECINCTCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property ADDRESS_REGIONCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of System.DateTime?)

		''' <exclude/>
		Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of System.Int32?)

		''' <exclude/>
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)

		''' <exclude/>
		Public Property CUSTOMIDENTIFIER As InArgument(Of String)

		''' <exclude/>
		Public Property SEQUENCE As InArgument(Of System.Int32?)

		''' <exclude/>
		Public Property ADDRESS_CART As InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_DPC As InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_LOT As InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_STARTDATE As InArgument(Of MonthDay)

		''' <exclude/>
		Public Property ADDRESS_ENDDATE As InArgument(Of MonthDay)

		''' <exclude/>
		Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property ISDECEASED As InArgument(Of System.Boolean?)

		''' <exclude/>
		Public Property DECEASEDDATE As InArgument(Of FuzzyDate)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of System.Boolean?)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of ConstituentBatchRowEditForm6Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of System.Int32?)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of FuzzyDate)

		''' <exclude/>
		Public Property SPOUSEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property SPOUSE_KEYNAME As InArgument(Of String)

		''' <exclude/>
		Public Property SPOUSE_FIRSTNAME As InArgument(Of String)

		''' <exclude/>
		Public Property SPOUSE_MIDDLENAME As InArgument(Of String)

		''' <exclude/>
		Public Property SPOUSE_MAIDENNAME As InArgument(Of String)

		''' <exclude/>
		Public Property SPOUSE_NICKNAME As InArgument(Of String)

		''' <exclude/>
		Public Property SPOUSE_TITLECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property SPOUSE_SUFFIXCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentBatchRowEditForm6Data.SPOUSE_GENDERCODEVALUES)

		''' <exclude/>
		Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)

		''' <exclude/>
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)

		''' <exclude/>
		Public Property SPOUSE_COPY_ADDRESS As InArgument(Of System.Boolean?)

		''' <exclude/>
		Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of System.Boolean?)

		''' <exclude/>
		Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of System.Boolean?)

		''' <exclude/>
		Public Property PRIMARYBUSINESSID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_PHONE_NUMBER As InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_CITY As InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_STATEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_CART As InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_DPC As InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_LOT As InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As InArgument(Of System.Boolean?)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_INDUSTRYCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_NUMEMPLOYEES As InArgument(Of System.Int32?)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As InArgument(Of System.Int32?)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_WEBADDRESS As InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_PARENTCORPID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property GROUPTYPEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property GROUPSTARTDATE As InArgument(Of System.DateTime?)

		''' <exclude/>
		Public Property GROUPDESCRIPTION As InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As InArgument(Of System.Int32?)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As InArgument(Of FuzzyDate)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_COMMENT As InArgument(Of String)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_DATEGRADUATED As InArgument(Of FuzzyDate)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_DATELEFT As InArgument(Of FuzzyDate)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_LEVELCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_REASONCODEID As InArgument(Of System.Guid?)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As InArgument(Of System.Boolean?)

		''' <exclude/>
		Public Property ISPRIMARYORGANIZATION As InArgument(Of System.Boolean?)

#End Region

		''' <exclude/>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentBatchRowEditForm6Data)
			' Every statement below follows one pattern. Expression IsNot Nothing tells a bound
			' argument from an unbound one, and only a bound argument is evaluated with
			' Get(context) and written into fd. Take ISORGANIZATION as a worked case. If it is
			' unbound, fd.ISORGANIZATION keeps whatever value the caller gave it. If it is bound,
			' the value its expression yields replaces the field, even when that value equals the
			' enumeration's default. Get reads through the supplied context, so this method only
			' works while that context is the one the activity is executing in.
			If Me.ISORGANIZATION.Expression IsNot Nothing Then fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
			' The same rule makes a bound expression that yields Nothing behave differently from
			' an unbound argument. Binding FIRSTNAME to Nothing clears fd.FIRSTNAME, while leaving
			' FIRSTNAME unbound keeps the existing name. No emptiness test, trimming or length
			' check is applied to the evaluated string. Anyone who wants blank values to be
			' ignored cannot get that from this method.
			If Me.KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = Me.KEYNAME.Get(context)
			If Me.FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
			If Me.MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
			If Me.MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
			If Me.NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = Me.NICKNAME.Get(context)
			' Code-table identifiers arrive as nullable Guid values. A bound expression yielding
			' Nothing sets the field to Nothing. No lookup is made here to confirm that a
			' non-empty Guid names an existing code.
			If Me.TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = Me.TITLECODEID.Get(context)
			If Me.SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
			' BIRTHDATE is passed through as the argument's FuzzyDate value, with no conversion or
			' range check in this method.
			If Me.BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
			' GENDERCODE uses an enumeration nested in the form-data type. Visual Basic lets an
			' enumeration variable hold a number that is not a named member, and such a value
			' would be copied here unchanged because nothing checks it.
			If Me.GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = Me.GENDERCODE.Get(context)
			' The organization-style fields that follow do not depend on ISORGANIZATION. Setting
			' ISORGANIZATION neither blocks nor clears them. A row whose ISORGANIZATION is bound
			' to the individual value can still receive WEBADDRESS, INDUSTRYCODEID or PARENTCORPID
			' if those arguments are bound.
			If Me.WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
			If Me.INDUSTRYCODEID.Expression IsNot Nothing Then fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
			If Me.PARENTCORPID.Expression IsNot Nothing Then fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
			' The counts are nullable Int32 values copied as given. Zero or a negative number is
			' not rejected here.
			If Me.NUMEMPLOYEES.Expression IsNot Nothing Then fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
			If Me.NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
			' The primary address is spread over many separate arguments, each guarded on its own.
			' Binding only ADDRESS_CITY, for instance, changes the city while the address block,
			' country, state and postcode in fd stay as they were. A partial update can therefore
			' leave the address fields drawn partly from fd's earlier values and partly from the
			' workflow.
			If Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
			If Me.ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
			If Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
			If Me.ADDRESS_CITY.Expression IsNot Nothing Then fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
			If Me.ADDRESS_STATEID.Expression IsNot Nothing Then fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
			If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
			' ADDRESS_DONOTMAIL is written independently of ADDRESS_DONOTMAILREASONCODEID, which
			' is handled much further down. Nothing here ties the two together, so a True flag can
			' be set without a reason code, or the reverse.
			If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
			If Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
			If Me.ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
			If Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
			If Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATEHOUSEDISTRICTCODEID = Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
			If Me.ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATESENATEDISTRICTCODEID = Me.ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
			If Me.ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.ADDRESS_LOCALPRECINCTCODEID = Me.ADDRESS_LOCALPRECINCTCODEID.Get(context)
			If Me.ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
			If Me.ADDRESS_REGIONCODEID.Expression IsNot Nothing Then fd.ADDRESS_REGIONCODEID = Me.ADDRESS_REGIONCODEID.Get(context)
			' ADDRESS_LASTVALIDATIONATTEMPTDATE is a plain nullable DateTime, unlike the FuzzyDate
			' and MonthDay fields. A bound value therefore carries a full date and time, copied
			' with no time-zone or range adjustment.
			If Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
			If Me.ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
			' ADDRESS_CERTIFICATIONDATA is a nullable Int32 copied unchanged; its value is not
			' interpreted in this method.
			If Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
			' The email type code and the email address are separate guarded statements. Binding
			' only the address keeps fd's current type code, and binding only the type keeps the
			' current address.
			If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
			' CUSTOMIDENTIFIER and SEQUENCE sit between the two address runs because the
			' statements follow property declaration order, not any grouping by meaning. Within
			' this method the statements are independent: none reads a value that another writes.
			If Me.CUSTOMIDENTIFIER.Expression IsNot Nothing Then fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
			If Me.SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = Me.SEQUENCE.Get(context)
			' A second run of primary-address fields follows. These are guarded the same way, so
			' an address update split across both runs still applies only the parts that are
			' bound.
			If Me.ADDRESS_CART.Expression IsNot Nothing Then fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
			If Me.ADDRESS_DPC.Expression IsNot Nothing Then fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
			If Me.ADDRESS_LOT.Expression IsNot Nothing Then fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
			' ADDRESS_STARTDATE and ADDRESS_ENDDATE are MonthDay values copied without comparing
			' one to the other. A start that falls after the end passes through unchanged.
			If Me.ADDRESS_STARTDATE.Expression IsNot Nothing Then fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
			If Me.ADDRESS_ENDDATE.Expression IsNot Nothing Then fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
			' The addressee and salutation settings are each a pair of nullable Guids, a type code
			' id and a function id. Each half of a pair is written on its own, so binding only one
			' half leaves the other as fd had it.
			If Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
			If Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
			If Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
			If Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
			' ISDECEASED and DECEASEDDATE are not checked against each other. A deceased date can
			' be assigned while ISDECEASED is bound to False or left unbound.
			If Me.ISDECEASED.Expression IsNot Nothing Then fd.ISDECEASED = Me.ISDECEASED.Get(context)
			If Me.DECEASEDDATE.Expression IsNot Nothing Then fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
			' The education-history fields begin here and continue after the group and reason-code
			' arguments further down. Each is copied one by one. An institution id does not have
			' to be present before a degree, class year or dates are set.
			If Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
			If Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
			' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE is another nested enumeration. Like
			' GENDERCODE, a bound value is copied without checking that it is a named member.
			If Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
			' CLASSOF is a nullable Int32 with no range check. A value such as 0 or 99999 is
			' written as given.
			If Me.EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
			If Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
			If Me.EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
			' The spouse fields start with SPOUSEID, followed by relationship codes, name parts
			' and contact details. Nothing here checks that SPOUSEID and the spouse name fields
			' agree, or that only one of them is supplied; both are written when bound.
			If Me.SPOUSEID.Expression IsNot Nothing Then fd.SPOUSEID = Me.SPOUSEID.Get(context)
			If Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
			If Me.SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
			If Me.SPOUSE_KEYNAME.Expression IsNot Nothing Then fd.SPOUSE_KEYNAME = Me.SPOUSE_KEYNAME.Get(context)
			If Me.SPOUSE_FIRSTNAME.Expression IsNot Nothing Then fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
			If Me.SPOUSE_MIDDLENAME.Expression IsNot Nothing Then fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
			If Me.SPOUSE_MAIDENNAME.Expression IsNot Nothing Then fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
			If Me.SPOUSE_NICKNAME.Expression IsNot Nothing Then fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
			If Me.SPOUSE_TITLECODEID.Expression IsNot Nothing Then fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
			If Me.SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
			If Me.SPOUSE_GENDERCODE.Expression IsNot Nothing Then fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
			If Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing Then fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
			If Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			If Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
			' The three SPOUSE_COPY arguments are nullable Booleans stored as flags only. This
			' method does not copy any address, phone or email data itself, whatever the flags
			' hold.
			If Me.SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
			If Me.SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
			If Me.SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
			' The primary-business fields mirror the spouse fields: an id, relationship and
			' reciprocal type codes, a key name, then contact, address and organization details.
			' Each is written independently.
			If Me.PRIMARYBUSINESSID.Expression IsNot Nothing Then fd.PRIMARYBUSINESSID = Me.PRIMARYBUSINESSID.Get(context)
			If Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
			If Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
			If Me.PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
			' The phone type code and PRIMARYBUSINESS_PHONE_NUMBER are separate arguments. The
			' number is a plain string with no format check.
			If Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
			If Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
			If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
			' The business address has its own arguments, separate from the ADDRESS_ ones above.
			' Binding ADDRESS_CITY never changes PRIMARYBUSINESS_ADDRESS_CITY, and binding
			' PRIMARYBUSINESS_ADDRESS_CITY never changes ADDRESS_CITY.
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
			' These business organization fields are separate from the top-level INDUSTRYCODEID,
			' NUMEMPLOYEES, NUMSUBSIDIARIES, WEBADDRESS and PARENTCORPID. The two sets never
			' overwrite each other.
			If Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
			If Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
			If Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
			If Me.PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
			If Me.PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
			' CONSTIT_SECURITY_ATTRIBUTEID is written like any other nullable Guid. No permission
			' test on the bound value is made in this method.
			If Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
			' GROUPTYPEID, GROUPSTARTDATE and GROUPDESCRIPTION are written independently, so a
			' description or start date can be set with no type. GROUPSTARTDATE is a nullable
			' DateTime rather than a FuzzyDate.
			If Me.GROUPTYPEID.Expression IsNot Nothing Then fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
			If Me.GROUPSTARTDATE.Expression IsNot Nothing Then fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
			If Me.GROUPDESCRIPTION.Expression IsNot Nothing Then fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
			' These two reason codes pair with the ADDRESS_DONOTMAIL and
			' PRIMARYBUSINESS_ADDRESS_DONOTMAIL flags set earlier. They appear this late only
			' because the statement order follows declaration order.
			If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
			If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
			' The later education fields extend the earlier education run. Because each is guarded
			' separately, binding only EDUCATIONALHISTORY_COMMENT, for example, changes just the
			' comment and leaves institution, degree, class year and dates untouched.
			If Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
			If Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
			If Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
			If Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
			If Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
			If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
			If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
			If Me.EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_COMMENT = Me.EDUCATIONALHISTORY_COMMENT.Get(context)
			' DATEGRADUATED and DATELEFT are FuzzyDate values copied without comparing them to
			' each other or to EDUCATIONALHISTORY_STARTDATE.
			If Me.EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATEGRADUATED = Me.EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
			If Me.EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATELEFT = Me.EDUCATIONALHISTORY_DATELEFT.Get(context)
			If Me.EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_LEVELCODEID = Me.EDUCATIONALHISTORY_LEVELCODEID.Get(context)
			If Me.EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_REASONCODEID = Me.EDUCATIONALHISTORY_REASONCODEID.Get(context)
			' PRIMARYBUSINESS_ISPRIMARYORGANIZATION and ISPRIMARYORGANIZATION are not compared
			' with each other or with PRIMARYBUSINESSID. Both can be True at once, and either can
			' be set while no business id is bound.
			If Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
			' After this last statement, fd holds its prior values for every unbound argument and
			' the evaluated value for every bound one. Nothing else is returned, and fd stays with
			' the caller for whatever happens next.
			If Me.ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.ISPRIMARYORGANIZATION = Me.ISPRIMARYORGANIZATION.Get(context)
		End Sub

	End Class

End Namespace
