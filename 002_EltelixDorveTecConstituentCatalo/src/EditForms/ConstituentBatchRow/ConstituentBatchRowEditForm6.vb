' Exposes a constituent batch row edit form as a workflow activity that fills a
' ConstituentBatchRowEditForm6Data object from workflow arguments. Each public InArgument property
' pairs with the same-named field on that data object, and AssignValuesToFormData copies a value
' across only when the argument has an expression bound. ExecuteDataFormLoad gets a data object
' for a record id by handing the web service provider to the client-side LoadData call. Three
' read-only properties report fixed catalog text. The EditForm(Of
' ConstituentBatchRowEditForm6Data) base class decides when these overrides run, so this class
' only supplies the per-form pieces.
Option Strict On

Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow
	''' <summary>
	''' The Designer attribute ties the class to EditFormDesigner on the workflow design surface,
	''' and ActivityToolboxInfo names an embedded toolbox image resource and the display name this
	''' activity shows in the toolbox.
	''' </summary>
	<System.ComponentModel.Designer(GetType(EditFormDesigner)), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm6")> _
Public NotInheritable Class ConstituentBatchRowEditForm6
		Inherits EditForm(Of ConstituentBatchRowEditForm6Data)

		''' <summary>
		''' This argument's type is a non-nullable enum from the data class, so a bound expression
		''' always writes some enum member and can never clear the field to Nothing.
		''' </summary>
		Public Property ISORGANIZATION As InArgument(Of ConstituentBatchRowEditForm6Data.ISORGANIZATIONValues)
		''' <summary>
		''' String arguments are copied as given, so an expression yielding Nothing and one yielding
		''' an empty string reach the data object as two different values; nothing here trims or
		''' converts them.
		''' </summary>
		Public Property KEYNAME As InArgument(Of String)
		Public Property FIRSTNAME As InArgument(Of String)
		Public Property MIDDLENAME As InArgument(Of String)
		Public Property MAIDENNAME As InArgument(Of String)
		Public Property NICKNAME As InArgument(Of String)
		''' <summary>
		''' Guid? arguments let a bound expression write Nothing, which clears the field, as well as
		''' a real id.
		''' </summary>
		Public Property TITLECODEID As InArgument(Of System.Guid?)
		Public Property SUFFIXCODEID As InArgument(Of System.Guid?)
		''' <summary>
		''' FuzzyDate values pass straight through to the data object with no conversion or
		''' validation in this class.
		''' </summary>
		Public Property BIRTHDATE As InArgument(Of FuzzyDate)
		Public Property GENDERCODE As InArgument(Of ConstituentBatchRowEditForm6Data.GENDERCODEValues)
		Public Property WEBADDRESS As InArgument(Of String)
		Public Property INDUSTRYCODEID As InArgument(Of System.Guid?)
		Public Property PARENTCORPID As InArgument(Of System.Guid?)
		''' <summary>
		''' Integer? counts are passed through unchanged: an expression giving 250 writes 250, one
		''' giving Nothing clears the field, and no range check is made here.
		''' </summary>
		Public Property NUMEMPLOYEES As InArgument(Of Integer?)
		Public Property NUMSUBSIDIARIES As InArgument(Of Integer?)
			''' <summary>
			''' The ADDRESS_ prefixed arguments feed the same-named ADDRESS_ fields on the data
			''' object; further ADDRESS_ arguments appear further down and are copied the same way.
			''' </summary>
			Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Guid?)
			Public Property ADDRESS_COUNTRYID As InArgument(Of System.Guid?)
			Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
			Public Property ADDRESS_CITY As InArgument(Of String)
			Public Property ADDRESS_STATEID As InArgument(Of System.Guid?)
			Public Property ADDRESS_POSTCODE As InArgument(Of String)
			''' <summary>
			''' Boolean? gives three states, True, False and Nothing, and a bound expression may
			''' write any of them.
			''' </summary>
			Public Property ADDRESS_DONOTMAIL As InArgument(Of Boolean?)
			Public Property ADDRESS_COUNTYCODEID As InArgument(Of System.Guid?)
			Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of Boolean?)
			Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Guid?)
			Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As InArgument(Of System.Guid?)
			Public Property ADDRESS_STATESENATEDISTRICTCODEID As InArgument(Of System.Guid?)
			Public Property ADDRESS_LOCALPRECINCTCODEID As InArgument(Of System.Guid?)
			Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of System.Guid?)
			Public Property ADDRESS_REGIONCODEID As InArgument(Of System.Guid?)
			''' <summary>
			''' DateTime? is copied as the expression returns it; no time zone or kind conversion is
			''' applied here.
			''' </summary>
			Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of System.DateTime?)
			Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)
			Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of Integer?)
		''' <summary>
		''' The EMAILADDRESS_ pair is copied independently, so binding only one of the two leaves
		''' the other field as it already was.
		''' </summary>
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Guid?)
		Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		Public Property CUSTOMIDENTIFIER As InArgument(Of String)
		''' <summary>
		''' Bound like the other Integer? arguments; this class gives the value no meaning beyond
		''' copying it.
		''' </summary>
		Public Property SEQUENCE As InArgument(Of Integer?)
			Public Property ADDRESS_CART As InArgument(Of String)
			Public Property ADDRESS_DPC As InArgument(Of String)
			Public Property ADDRESS_LOT As InArgument(Of String)
			''' <summary>
			''' MonthDay is a non-nullable type in this declaration, passed through to the data
			''' object unchanged.
			''' </summary>
			Public Property ADDRESS_STARTDATE As InArgument(Of MonthDay)
			Public Property ADDRESS_ENDDATE As InArgument(Of MonthDay)
		''' <summary>
		''' The PRIMARYADDRESSEE_ and PRIMARYSALUTATION_ pairs each feed two separate fields, copied
		''' one by one with no cross-check between them.
		''' </summary>
		Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of System.Guid?)
		Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of System.Guid?)
		Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of System.Guid?)
		Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of System.Guid?)
		''' <summary>
		''' ISDECEASED and DECEASEDDATE are copied independently, so a date can be written without
		''' the flag and the reverse.
		''' </summary>
		Public Property ISDECEASED As InArgument(Of Boolean?)
		Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
		''' <summary>
		''' The EDUCATIONALHISTORY_ prefixed arguments map one to one onto the data object's fields
		''' with that prefix; more of them follow further down.
		''' </summary>
		Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of System.Guid?)
		Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of Boolean?)
		''' <summary>
		''' Another non-nullable enum argument; once bound it always writes a member of
		''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEValues.
		''' </summary>
		Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of ConstituentBatchRowEditForm6Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEValues)
		Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of Integer?)
		Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of System.Guid?)
		Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of FuzzyDate)
		''' <summary>
		''' SPOUSEID and the SPOUSE_ prefixed arguments below are copied field by field, with no
		''' check here that an id and the spouse name fields agree.
		''' </summary>
		Public Property SPOUSEID As InArgument(Of System.Guid?)
		Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of System.Guid?)
		Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of System.Guid?)
		Public Property SPOUSE_KEYNAME As InArgument(Of String)
		Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
		Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
		Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
		Public Property SPOUSE_NICKNAME As InArgument(Of String)
		Public Property SPOUSE_TITLECODEID As InArgument(Of System.Guid?)
		Public Property SPOUSE_SUFFIXCODEID As InArgument(Of System.Guid?)
		Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentBatchRowEditForm6Data.SPOUSE_GENDERCODEValues)
		Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Guid?)
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		''' <summary>
		''' The SPOUSE_COPY_ flags are only copied onto the data object; this class takes no action
		''' on them itself.
		''' </summary>
		Public Property SPOUSE_COPY_ADDRESS As InArgument(Of Boolean?)
		Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of Boolean?)
		Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of Boolean?)
		''' <summary>
		''' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ prefixed arguments are copied field by field
		''' onto the same-named fields, just as the spouse arguments are.
		''' </summary>
		Public Property PRIMARYBUSINESSID As InArgument(Of System.Guid?)
		Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of System.Guid?)
		Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of System.Guid?)
		Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of String)
		Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As InArgument(Of System.Guid?)
		Public Property PRIMARYBUSINESS_PHONE_NUMBER As InArgument(Of String)
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Guid?)
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Guid?)
		Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As InArgument(Of System.Guid?)
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_CITY As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_STATEID As InArgument(Of System.Guid?)
		Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_CART As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_DPC As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_LOT As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As InArgument(Of Boolean?)
		Public Property PRIMARYBUSINESS_INDUSTRYCODEID As InArgument(Of System.Guid?)
		Public Property PRIMARYBUSINESS_NUMEMPLOYEES As InArgument(Of Integer?)
		Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As InArgument(Of Integer?)
		Public Property PRIMARYBUSINESS_WEBADDRESS As InArgument(Of String)
		Public Property PRIMARYBUSINESS_PARENTCORPID As InArgument(Of System.Guid?)
		''' <summary>
		''' Copied like any other Guid? argument; this class does not check it.
		''' </summary>
		Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of System.Guid?)
		''' <summary>
		''' The three GROUP arguments have different types, Guid?, DateTime? and String, and each
		''' goes to its own field.
		''' </summary>
		Public Property GROUPTYPEID As InArgument(Of System.Guid?)
		Public Property GROUPSTARTDATE As InArgument(Of System.DateTime?)
		Public Property GROUPDESCRIPTION As InArgument(Of String)
		''' <summary>
		''' The DONOTMAILREASONCODEID arguments are separate from the DONOTMAIL flags, and nothing
		''' here forces a reason to go with a flag.
		''' </summary>
		Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Guid?)
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Guid?)
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As InArgument(Of System.Guid?)
		Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As InArgument(Of System.Guid?)
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As InArgument(Of System.Guid?)
		Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As InArgument(Of System.Guid?)
		Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As InArgument(Of Integer?)
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As InArgument(Of System.Guid?)
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As InArgument(Of FuzzyDate)
		Public Property EDUCATIONALHISTORY_COMMENT As InArgument(Of String)
		Public Property EDUCATIONALHISTORY_DATEGRADUATED As InArgument(Of FuzzyDate)
		Public Property EDUCATIONALHISTORY_DATELEFT As InArgument(Of FuzzyDate)
		Public Property EDUCATIONALHISTORY_LEVELCODEID As InArgument(Of System.Guid?)
		Public Property EDUCATIONALHISTORY_REASONCODEID As InArgument(Of System.Guid?)
		''' <summary>
		''' Two separate flags: one for the primary business block and one at top level. Each is
		''' bound and copied on its own.
		''' </summary>
		Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As InArgument(Of Boolean?)
		Public Property ISPRIMARYORGANIZATION As InArgument(Of Boolean?)

		''' <summary>
		''' Copies every argument that has an expression onto the same-named field of fd. An
		''' argument with no expression leaves that field exactly as fd already held it. Each block
		''' reads one argument and writes one field, and no block reads fd, so the blocks do not
		''' depend on each other's order. Adding a new InArgument property needs a matching block
		''' here; otherwise any value bound to it never reaches the data object.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm6Data)

			' The Expression test is what separates "not bound" from "bound to Nothing". If
			' KEYNAME has no expression, fd.KEYNAME keeps its value. If KEYNAME is bound to an
			' expression that yields Nothing, fd.KEYNAME is overwritten with Nothing.
			If Not Me.ISORGANIZATION.Expression Is Nothing Then
				' Get evaluates the argument in the current activity context, so its value belongs
				' to this run of the activity and not to the activity definition.
				fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
			End If
			If Not Me.KEYNAME.Expression Is Nothing Then
				fd.KEYNAME = Me.KEYNAME.Get(context)
			End If
			If Not Me.FIRSTNAME.Expression Is Nothing Then
				fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
			End If
			If Not Me.MIDDLENAME.Expression Is Nothing Then
				fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
			End If
			If Not Me.MAIDENNAME.Expression Is Nothing Then
				fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
			End If
			If Not Me.NICKNAME.Expression Is Nothing Then
				fd.NICKNAME = Me.NICKNAME.Get(context)
			End If
			If Not Me.TITLECODEID.Expression Is Nothing Then
				fd.TITLECODEID = Me.TITLECODEID.Get(context)
			End If
			If Not Me.SUFFIXCODEID.Expression Is Nothing Then
				fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
			End If
            ' The FuzzyDate value is assigned as the expression returns it; Option Strict needs
            ' the argument type and the field type to match, and here they do without any
            ' conversion.
            If Not Me.BIRTHDATE.Expression Is Nothing Then
                fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
            End If
			' Because the enum is non-nullable, binding this argument always replaces the loaded
			' value with an enum member.
			If Not Me.GENDERCODE.Expression Is Nothing Then
				fd.GENDERCODE = Me.GENDERCODE.Get(context)
			End If
			If Not Me.WEBADDRESS.Expression Is Nothing Then
				fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
			End If
			If Not Me.INDUSTRYCODEID.Expression Is Nothing Then
				fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
			End If
			If Not Me.PARENTCORPID.Expression Is Nothing Then
				fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
			End If
			' The assignment keeps nullability: Integer? goes into an Integer? field, so Nothing
			' stays Nothing and is not turned into zero.
			If Not Me.NUMEMPLOYEES.Expression Is Nothing Then
				fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
			End If
			If Not Me.NUMSUBSIDIARIES.Expression Is Nothing Then
				fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
			End If
			If Not Me.ADDRESS_ADDRESSTYPECODEID.Expression Is Nothing Then
				fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
			End If
			If Not Me.ADDRESS_COUNTRYID.Expression Is Nothing Then
				fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
			End If
			If Not Me.ADDRESS_ADDRESSBLOCK.Expression Is Nothing Then
				fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
			End If
			If Not Me.ADDRESS_CITY.Expression Is Nothing Then
				fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
			End If
			If Not Me.ADDRESS_STATEID.Expression Is Nothing Then
				fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
			End If
			If Not Me.ADDRESS_POSTCODE.Expression Is Nothing Then
				fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
			End If
			' A bound Boolean? can write Nothing here, which differs from False; only an unbound
			' argument leaves the field untouched.
			If Not Me.ADDRESS_DONOTMAIL.Expression Is Nothing Then
				fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
			End If
			If Not Me.ADDRESS_COUNTYCODEID.Expression Is Nothing Then
				fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
			End If
			If Not Me.ADDRESS_OMITFROMVALIDATION.Expression Is Nothing Then
				fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
			End If
			If Not Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression Is Nothing Then
				fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
			End If
			If Not Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Expression Is Nothing Then
				fd.ADDRESS_STATEHOUSEDISTRICTCODEID = Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
			End If
			If Not Me.ADDRESS_STATESENATEDISTRICTCODEID.Expression Is Nothing Then
				fd.ADDRESS_STATESENATEDISTRICTCODEID = Me.ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
			End If
			If Not Me.ADDRESS_LOCALPRECINCTCODEID.Expression Is Nothing Then
				fd.ADDRESS_LOCALPRECINCTCODEID = Me.ADDRESS_LOCALPRECINCTCODEID.Get(context)
			End If
			If Not Me.ADDRESS_INFOSOURCECODEID.Expression Is Nothing Then
				fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
			End If
			If Not Me.ADDRESS_REGIONCODEID.Expression Is Nothing Then
				fd.ADDRESS_REGIONCODEID = Me.ADDRESS_REGIONCODEID.Get(context)
			End If
            ' The DateTime? value is copied as is, with no rounding or time zone change.
            If Not Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression Is Nothing Then
                fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
            End If
			If Not Me.ADDRESS_VALIDATIONMESSAGE.Expression Is Nothing Then
				fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
			End If
			If Not Me.ADDRESS_CERTIFICATIONDATA.Expression Is Nothing Then
				fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
			End If
			' The email type and the email address are separate blocks, so a workflow can change
			' one without the other.
			If Not Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing Then
				fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If Not Me.EMAILADDRESS_EMAILADDRESS.Expression Is Nothing Then
				fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			If Not Me.CUSTOMIDENTIFIER.Expression Is Nothing Then
				fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
			End If
			' SEQUENCE is copied like the other Integer? fields; no ordering or uniqueness rule is
			' applied in this method.
			If Not Me.SEQUENCE.Expression Is Nothing Then
				fd.SEQUENCE = Me.SEQUENCE.Get(context)
			End If
			If Not Me.ADDRESS_CART.Expression Is Nothing Then
				fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
			End If
			If Not Me.ADDRESS_DPC.Expression Is Nothing Then
				fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
			End If
			If Not Me.ADDRESS_LOT.Expression Is Nothing Then
				fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
			End If
			' The MonthDay start and end values are copied independently, with no check here that
			' the start comes before the end.
			If Not Me.ADDRESS_STARTDATE.Expression Is Nothing Then
				fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
			End If
			If Not Me.ADDRESS_ENDDATE.Expression Is Nothing Then
				fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
			End If
			If Not Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression Is Nothing Then
				fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
			End If
			If Not Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression Is Nothing Then
				fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
			End If
			If Not Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression Is Nothing Then
				fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
			End If
			If Not Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression Is Nothing Then
				fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
			End If
			If Not Me.ISDECEASED.Expression Is Nothing Then
				fd.ISDECEASED = Me.ISDECEASED.Get(context)
			End If
            If Not Me.DECEASEDDATE.Expression Is Nothing Then
                fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
            End If
			If Not Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression Is Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
			End If
			If Not Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression Is Nothing Then
				fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
			End If
			If Not Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression Is Nothing Then
				fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
			End If
			If Not Me.EDUCATIONALHISTORY_CLASSOF.Expression Is Nothing Then
				fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
			End If
			If Not Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression Is Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
			End If
            If Not Me.EDUCATIONALHISTORY_STARTDATE.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
            End If
			' Setting SPOUSEID does not clear or fill the SPOUSE_ name fields; each one changes
			' only if its own argument is bound.
			If Not Me.SPOUSEID.Expression Is Nothing Then
				fd.SPOUSEID = Me.SPOUSEID.Get(context)
			End If
			If Not Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression Is Nothing Then
				fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
			End If
			If Not Me.SPOUSE_RECIPROCALTYPECODEID.Expression Is Nothing Then
				fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
			End If
			If Not Me.SPOUSE_KEYNAME.Expression Is Nothing Then
				fd.SPOUSE_KEYNAME = Me.SPOUSE_KEYNAME.Get(context)
			End If
			If Not Me.SPOUSE_FIRSTNAME.Expression Is Nothing Then
				fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
			End If
			If Not Me.SPOUSE_MIDDLENAME.Expression Is Nothing Then
				fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
			End If
			If Not Me.SPOUSE_MAIDENNAME.Expression Is Nothing Then
				fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
			End If
			If Not Me.SPOUSE_NICKNAME.Expression Is Nothing Then
				fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
			End If
			If Not Me.SPOUSE_TITLECODEID.Expression Is Nothing Then
				fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
			End If
			If Not Me.SPOUSE_SUFFIXCODEID.Expression Is Nothing Then
				fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
			End If
			If Not Me.SPOUSE_GENDERCODE.Expression Is Nothing Then
				fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
			End If
            If Not Me.SPOUSE_BIRTHDATE.Expression Is Nothing Then
                fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
            End If
			If Not Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing Then
				fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If Not Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression Is Nothing Then
				fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			' The three SPOUSE_COPY_ flags are written as given, with Nothing, True or False all
			' possible once bound.
			If Not Me.SPOUSE_COPY_ADDRESS.Expression Is Nothing Then
				fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
			End If
			If Not Me.SPOUSE_COPY_PHONENUMBER.Expression Is Nothing Then
				fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
			End If
			If Not Me.SPOUSE_COPY_EMAILADDRESS.Expression Is Nothing Then
				fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
			End If
			' The PRIMARYBUSINESS blocks follow the same bound-only rule, so leaving them unbound
			' keeps whatever business values fd already held.
			If Not Me.PRIMARYBUSINESSID.Expression Is Nothing Then
				fd.PRIMARYBUSINESSID = Me.PRIMARYBUSINESSID.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_KEYNAME.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_ADDRESS_CITY.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_CITY = Me.PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_ADDRESS_STATEID.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_STATEID = Me.PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_ADDRESS_CART.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_WEBADDRESS.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_PARENTCORPID.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
			End If
			' This Guid? is copied as given; this method does no lookup or check on it.
			If Not Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression Is Nothing Then
				fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
			End If
			' The group id, start date and description are copied one by one, so binding only the
			' description keeps the loaded id and date.
			If Not Me.GROUPTYPEID.Expression Is Nothing Then
				fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
			End If
			If Not Me.GROUPSTARTDATE.Expression Is Nothing Then
				fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
			End If
			If Not Me.GROUPDESCRIPTION.Expression Is Nothing Then
				fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
			End If
			' The reason code is copied even if the matching DONOTMAIL flag is unbound or False;
			' no link between them is enforced here.
			If Not Me.ADDRESS_DONOTMAILREASONCODEID.Expression Is Nothing Then
				fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
			End If
			If Not Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression Is Nothing Then
				fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
			End If
			If Not Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression Is Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
			End If
			If Not Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression Is Nothing Then
				fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
			End If
			If Not Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression Is Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
			End If
			If Not Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression Is Nothing Then
				fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
			End If
			If Not Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression Is Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
			End If
            If Not Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
            End If
			If Not Me.EDUCATIONALHISTORY_COMMENT.Expression Is Nothing Then
				fd.EDUCATIONALHISTORY_COMMENT = Me.EDUCATIONALHISTORY_COMMENT.Get(context)
			End If
            If Not Me.EDUCATIONALHISTORY_DATEGRADUATED.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_DATEGRADUATED = Me.EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
            End If
            If Not Me.EDUCATIONALHISTORY_DATELEFT.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_DATELEFT = Me.EDUCATIONALHISTORY_DATELEFT.Get(context)
            End If
			If Not Me.EDUCATIONALHISTORY_LEVELCODEID.Expression Is Nothing Then
				fd.EDUCATIONALHISTORY_LEVELCODEID = Me.EDUCATIONALHISTORY_LEVELCODEID.Get(context)
			End If
			If Not Me.EDUCATIONALHISTORY_REASONCODEID.Expression Is Nothing Then
				fd.EDUCATIONALHISTORY_REASONCODEID = Me.EDUCATIONALHISTORY_REASONCODEID.Get(context)
			End If
			If Not Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression Is Nothing Then
				fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
			End If
			' The last block is no different from the others; anything added to this method must
			' keep the bound-only test so that unbound arguments still leave loaded values alone.
			If Not Me.ISPRIMARYORGANIZATION.Expression Is Nothing Then
				fd.ISPRIMARYORGANIZATION = Me.ISPRIMARYORGANIZATION.Get(context)
			End If

		End Sub

		''' <summary>
		''' Produces the data object for recordId by passing the provider and the id straight on; no
		''' caching or error handling is added at this level.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentBatchRowEditForm6Data
			' The full Global-qualified name is needed because this activity class has the same
			' simple name as the client class; an unqualified reference would resolve to this
			' activity class, which has no shared LoadData.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm6.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' The override returns fixed text, so every instance reports the same name on every call.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' The literal has to stay as it is, because callers of CatalogSpecName get exactly
				' this string.
				Return "Constituent Batch Row Edit Form 6"
			End Get
		End Property

		''' <summary>
		''' The description is fixed text returned unchanged on every call.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edit Dataform for Constituent batch records."
            End Get
        End Property

        ''' <summary>
        ''' The record type is fixed text, so this activity always reports the same record type
        ''' whatever recordId it loads.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property

	End Class
End Namespace
