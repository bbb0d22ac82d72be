' A workflow activity that fills a ConstituentUpdateBatchRowAddFormData object from its bound
' input arguments and reports fixed catalog metadata for the form. Each public property is an
' InArgument that a workflow author binds to an expression. AssignValuesToFormData reads each
' bound argument through the CodeActivityContext and copies it onto the property of the same name
' on the form data. Arguments that were never bound are skipped, so the form data keeps its
' existing values for them. ExecuteDataFormLoad gets the form data by passing the web service
' provider and the context record ID to LoadData on the client class of the same name. Argument
' values can only be read through the context handed to each override, so both overrides work on
' the current execution rather than on anything stored in fields.
#Region "Using directives"
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.Activities.Validation
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchConstituentUpdate
#End Region

Namespace AddForms.BatchConstituentUpdate
''' <summary>
''' Attaches AddFormDesigner as this activity's designer. The next attribute names an embedded
''' toolbox icon resource and the caption the toolbox shows. That caption is a literal string, so
''' renaming the class does not change it.
''' </summary>
<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchRowAddForm")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentUpdateBatchRowAddForm
	Inherits AddForm(Of ConstituentUpdateBatchRowAddFormData)

	#Region "Arguments"

	#Region "SEQUENCE"
	''' <summary>
	''' Nullable wrapper. A bound expression that yields Nothing is copied onto the form data as
	''' Nothing. An argument with no expression leaves the form data property untouched instead, so
	''' those two cases give different results.
	''' </summary>
	Public Property SEQUENCE As InArgument(Of Integer?)
	#End Region

	#Region "PRIMARYRECORDID"
	''' <summary>
	''' Guid?, like most ID arguments here. To set the form data property to Nothing, bind an
	''' expression that yields Nothing; leaving the argument unbound keeps the prior value instead.
	''' </summary>
	Public Property PRIMARYRECORDID As InArgument(Of Guid?)
	#End Region

	#Region "CONSTITUENTTYPECODE"
	''' <summary>
	''' Typed by an enum nested in the form data class, so it carries a value of that enum type.
	''' Unlike the nullable arguments it has no Nothing state: once bound, it always writes an enum
	''' value.
	''' </summary>
	Public Property CONSTITUENTTYPECODE As InArgument(Of ConstituentUpdateBatchRowAddFormData.CONSTITUENTTYPECODEVALUES)
	#End Region

	#Region "BIRTHDATE"
	''' <summary>
	''' The FuzzyDate is passed through as given; this activity does no date checking of its own.
	''' </summary>
	Public Property BIRTHDATE As InArgument(Of FuzzyDate)
	#End Region

	#Region "FIRSTNAME"
	Public Property FIRSTNAME As InArgument(Of String)
	#End Region

	#Region "GENDERCODE"
	Public Property GENDERCODE As InArgument(Of ConstituentUpdateBatchRowAddFormData.GENDERCODEVALUES)
	#End Region

	#Region "GIVESANONYMOUSLY"
	Public Property GIVESANONYMOUSLY As InArgument(Of Boolean?)
	#End Region

	#Region "KEYNAME"
	Public Property KEYNAME As InArgument(Of String)
	#End Region

	#Region "LOOKUP_ID"
	''' <summary>
	''' Strings are copied unchanged, with no trimming, no length check and no conversion of empty
	''' to Nothing. An empty string and Nothing therefore reach the form data as different values.
	''' </summary>
	Public Property LOOKUP_ID As InArgument(Of String)
	#End Region

	#Region "MAIDENNAME"
	Public Property MAIDENNAME As InArgument(Of String)
	#End Region

	#Region "MIDDLENAME"
	Public Property MIDDLENAME As InArgument(Of String)
	#End Region

	#Region "NICKNAME"
	Public Property NICKNAME As InArgument(Of String)
	#End Region

	#Region "SUFFIXCODEID"
	Public Property SUFFIXCODEID As InArgument(Of Guid?)
	#End Region

	#Region "TITLECODEID"
	Public Property TITLECODEID As InArgument(Of Guid?)
	#End Region

	#Region "WEBADDRESS"
	Public Property WEBADDRESS As InArgument(Of String)
	#End Region

	#Region "DECEASED"
	Public Property DECEASED As InArgument(Of Boolean?)
	#End Region

	#Region "DECEASEDDATE"
	Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
	#End Region

	#Region "CONSTITUENT_SITEID"
	Public Property CONSTITUENT_SITEID As InArgument(Of Guid?)
	#End Region

	#Region "PROSPECTMANAGERFUNDRAISERID"
	Public Property PROSPECTMANAGERFUNDRAISERID As InArgument(Of Guid?)
	#End Region

	#Region "GROUPTYPEID"
	Public Property GROUPTYPEID As InArgument(Of Guid?)
	#End Region

	#Region "GROUPDESCRIPTION"
	Public Property GROUPDESCRIPTION As InArgument(Of String)
	#End Region

	#Region "GROUPSTARTDATE"
	Public Property GROUPSTARTDATE As InArgument(Of DateTime?)
	#End Region

	#Region "ORG_INDUSTRYCODEID"
	Public Property ORG_INDUSTRYCODEID As InArgument(Of Guid?)
	#End Region

	#Region "ORG_NUMEMPLOYEES"
	''' <summary>
	''' No range check is made here, so a zero or negative count is copied exactly as bound.
	''' </summary>
	Public Property ORG_NUMEMPLOYEES As InArgument(Of Int32?)
	#End Region

	#Region "ORG_NUMSUBSIDIARIES"
	Public Property ORG_NUMSUBSIDIARIES As InArgument(Of Int32?)
	#End Region

	#Region "ORG_PARENTCORPID"
	Public Property ORG_PARENTCORPID As InArgument(Of Guid?)
	#End Region

	#Region "MARITALSTATUSCODEID"
	Public Property MARITALSTATUSCODEID As InArgument(Of Guid?)
	#End Region

	#Region "SPOUSE_ID"
	Public Property SPOUSE_ID As InArgument(Of Guid?)
	#End Region

	#Region "SPOUSE_TITLECODEID"
	Public Property SPOUSE_TITLECODEID As InArgument(Of Guid?)
	#End Region

	#Region "SPOUSE_FIRSTNAME"
	Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
	#End Region

	#Region "SPOUSE_NICKNAME"
	Public Property SPOUSE_NICKNAME As InArgument(Of String)
	#End Region

	#Region "SPOUSE_MIDDLENAME"
	Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
	#End Region

	#Region "SPOUSE_MAIDENNAME"
	Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
	#End Region

	#Region "SPOUSE_LASTNAME"
	Public Property SPOUSE_LASTNAME As InArgument(Of String)
	#End Region

	#Region "SPOUSE_SUFFIXCODEID"
	Public Property SPOUSE_SUFFIXCODEID As InArgument(Of Guid?)
	#End Region

	#Region "SPOUSE_BIRTHDATE"
	Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
	#End Region

	#Region "SPOUSE_GENDERCODE"
	''' <summary>
	''' Uses its own enum, SPOUSE_GENDERCODEVALUES, separate from GENDERCODEVALUES. A value of one
	''' enum type cannot be bound here without a conversion.
	''' </summary>
	Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentUpdateBatchRowAddFormData.SPOUSE_GENDERCODEVALUES)
	#End Region

	#Region "SPOUSE_LOOKUPID"
	Public Property SPOUSE_LOOKUPID As InArgument(Of String)
	#End Region

	#Region "SPOUSE_RELATIONSHIPTYPECODEID"
	Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
	#End Region

	#Region "SPOUSE_RECIPROCALTYPECODEID"
	Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_ID"
	Public Property BUSINESS_ID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_ADDRESSBLOCK"
	Public Property BUSINESS_ADDRESSBLOCK As InArgument(Of String)
	#End Region

	#Region "BUSINESS_ADDRESSTYPECODEID"
	Public Property BUSINESS_ADDRESSTYPECODEID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_CART"
	Public Property BUSINESS_CART As InArgument(Of String)
	#End Region

	#Region "BUSINESS_CITY"
	Public Property BUSINESS_CITY As InArgument(Of String)
	#End Region

	#Region "BUSINESS_COUNTRYID"
	Public Property BUSINESS_COUNTRYID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_DONOTMAIL"
	Public Property BUSINESS_DONOTMAIL As InArgument(Of Boolean?)
	#End Region

	#Region "BUSINESS_DONOTMAILREASONCODEID"
	Public Property BUSINESS_DONOTMAILREASONCODEID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_DPC"
	Public Property BUSINESS_DPC As InArgument(Of String)
	#End Region

	#Region "BUSINESS_EMAILADDRESS"
	Public Property BUSINESS_EMAILADDRESS As InArgument(Of String)
	#End Region

	#Region "BUSINESS_EMAILADDRESSTYPECODEID"
	Public Property BUSINESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_INDUSTRYCODEID"
	Public Property BUSINESS_INDUSTRYCODEID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_LOOKUPID"
	Public Property BUSINESS_LOOKUPID As InArgument(Of String)
	#End Region

	#Region "BUSINESS_LOT"
	Public Property BUSINESS_LOT As InArgument(Of String)
	#End Region

	#Region "BUSINESS_NAME"
	Public Property BUSINESS_NAME As InArgument(Of String)
	#End Region

	#Region "BUSINESS_NUMEMPLOYEES"
	Public Property BUSINESS_NUMEMPLOYEES As InArgument(Of Int32?)
	#End Region

	#Region "BUSINESS_NUMSUBSIDIARIES"
	Public Property BUSINESS_NUMSUBSIDIARIES As InArgument(Of Int32?)
	#End Region

	#Region "BUSINESS_PARENTCORPID"
	Public Property BUSINESS_PARENTCORPID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_PHONENUMBER"
	Public Property BUSINESS_PHONENUMBER As InArgument(Of String)
	#End Region

	#Region "BUSINESS_PHONE_COUNTRYID"
	Public Property BUSINESS_PHONE_COUNTRYID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_PHONETYPECODEID"
	Public Property BUSINESS_PHONETYPECODEID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_RELATIONSHIPTYPECODEID"
	Public Property BUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_RECIPROCALTYPECODEID"
	Public Property BUSINESS_RECIPROCALTYPECODEID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_STATEID"
	Public Property BUSINESS_STATEID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_WEBADDRESS"
	Public Property BUSINESS_WEBADDRESS As InArgument(Of String)
	#End Region

	#Region "BUSINESS_POSTCODE"
	Public Property BUSINESS_POSTCODE As InArgument(Of String)
	#End Region

	#Region "SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST"
	''' <summary>
	''' The SIMPLELIST arguments are Guid? inputs separate from SPOUSE_RELATIONSHIPTYPECODEID and
	''' its relatives. The copy code sets each kind independently and does nothing to keep them in
	''' agreement.
	''' </summary>
	Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of Guid?)
	#End Region

	#Region "SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST"
	Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST"
	Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST"
	Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS"
	Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
	#End Region

	#Region "BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR"
	''' <summary>
	''' A plain Decimal, not nullable, unlike the Guid?, Int32? and Boolean? arguments. Once bound,
	''' even 0 overwrites the form data, and this argument has no way to pass Nothing through.
	''' </summary>
	Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
	#End Region

	#Region "BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS"
	Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
	#End Region

	#Region "BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR"
	Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
	#End Region

	#Region "BUSINESS_PRIMARYRECOGNITIONTYPECODEID"
	Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_RECIPROCALRECOGNITIONTYPECODEID"
	Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)
	#End Region

	#Region "BUSINESS_EMAILADDRESSSTARTDATE"
	Public Property BUSINESS_EMAILADDRESSSTARTDATE As InArgument(Of DateTime?)
	#End Region

	#Region "SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS"
	Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
	#End Region

	#Region "SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR"
	Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
	#End Region

	#Region "SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS"
	Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
	#End Region

	#Region "SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR"
	Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
	#End Region

	#Region "SPOUSE_PRIMARYRECOGNITIONTYPECODEID"
	Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)
	#End Region

	#Region "SPOUSE_RECIPROCALRECOGNITIONTYPECODEID"
	Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)
	#End Region

	#Region "SPOUSE_IMPORTLOOKUPID"
	Public Property SPOUSE_IMPORTLOOKUPID As InArgument(Of String)
	#End Region

	#End Region

	''' <summary>
	''' Copies arguments onto fd in declaration order, changing fd in place and returning nothing.
	''' An argument is read only when its Expression is not Nothing. For example, with FIRSTNAME
	''' bound to a literal and DECEASED unbound, fd.FIRSTNAME receives the literal and fd.DECEASED
	''' keeps whatever it held before. Each argument property is dereferenced to reach Expression,
	''' so every one must hold an InArgument instance when this runs.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentUpdateBatchRowAddFormData)
			' A scratch variable reused by every block below. It holds the current argument's
			' expression activity only long enough for the Nothing test.
			Dim arg As Activity
		arg = Me.SEQUENCE.Expression
		If Not arg Is Nothing Then
			fd.SEQUENCE = Me.SEQUENCE.Get(context)
		End If
		arg = Me.PRIMARYRECORDID.Expression
		If Not arg Is Nothing Then
			fd.PRIMARYRECORDID = Me.PRIMARYRECORDID.Get(context)
		End If
		' Once bound, the enum value replaces fd's value even when it is the enum's default
		' member; only an unbound argument preserves fd's value.
		arg = Me.CONSTITUENTTYPECODE.Expression
		If Not arg Is Nothing Then
			fd.CONSTITUENTTYPECODE = Me.CONSTITUENTTYPECODE.Get(context)
		End If
		arg = Me.BIRTHDATE.Expression
		If Not arg Is Nothing Then
			fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
		End If
		arg = Me.FIRSTNAME.Expression
		If Not arg Is Nothing Then
			fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
		End If
		arg = Me.GENDERCODE.Expression
		If Not arg Is Nothing Then
			fd.GENDERCODE = Me.GENDERCODE.Get(context)
		End If
		arg = Me.GIVESANONYMOUSLY.Expression
		If Not arg Is Nothing Then
			fd.GIVESANONYMOUSLY = Me.GIVESANONYMOUSLY.Get(context)
		End If
		arg = Me.KEYNAME.Expression
		If Not arg Is Nothing Then
			fd.KEYNAME = Me.KEYNAME.Get(context)
		End If
		arg = Me.LOOKUP_ID.Expression
		If Not arg Is Nothing Then
			fd.LOOKUP_ID = Me.LOOKUP_ID.Get(context)
		End If
		arg = Me.MAIDENNAME.Expression
		If Not arg Is Nothing Then
			fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
		End If
		arg = Me.MIDDLENAME.Expression
		If Not arg Is Nothing Then
			fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
		End If
		arg = Me.NICKNAME.Expression
		If Not arg Is Nothing Then
			fd.NICKNAME = Me.NICKNAME.Get(context)
		End If
		arg = Me.SUFFIXCODEID.Expression
		If Not arg Is Nothing Then
			fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
		End If
		arg = Me.TITLECODEID.Expression
		If Not arg Is Nothing Then
			fd.TITLECODEID = Me.TITLECODEID.Get(context)
		End If
		arg = Me.WEBADDRESS.Expression
		If Not arg Is Nothing Then
			fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
		End If
		' DECEASED and DECEASEDDATE are copied independently. Nothing here requires a date when
		' the flag is True, or clears the date when the flag is False.
		arg = Me.DECEASED.Expression
		If Not arg Is Nothing Then
			fd.DECEASED = Me.DECEASED.Get(context)
		End If
		arg = Me.DECEASEDDATE.Expression
		If Not arg Is Nothing Then
			fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
		End If
		arg = Me.CONSTITUENT_SITEID.Expression
		If Not arg Is Nothing Then
			fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
		End If
		arg = Me.PROSPECTMANAGERFUNDRAISERID.Expression
		If Not arg Is Nothing Then
			fd.PROSPECTMANAGERFUNDRAISERID = Me.PROSPECTMANAGERFUNDRAISERID.Get(context)
		End If
		' There is no branching on CONSTITUENTTYPECODE. Group and organization fields are copied
		' whenever they are bound, even if the type code names a different kind of constituent.
		arg = Me.GROUPTYPEID.Expression
		If Not arg Is Nothing Then
			fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
		End If
		arg = Me.GROUPDESCRIPTION.Expression
		If Not arg Is Nothing Then
			fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
		End If
		arg = Me.GROUPSTARTDATE.Expression
		If Not arg Is Nothing Then
			fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
		End If
		arg = Me.ORG_INDUSTRYCODEID.Expression
		If Not arg Is Nothing Then
			fd.ORG_INDUSTRYCODEID = Me.ORG_INDUSTRYCODEID.Get(context)
		End If
		arg = Me.ORG_NUMEMPLOYEES.Expression
		If Not arg Is Nothing Then
			fd.ORG_NUMEMPLOYEES = Me.ORG_NUMEMPLOYEES.Get(context)
		End If
		arg = Me.ORG_NUMSUBSIDIARIES.Expression
		If Not arg Is Nothing Then
			fd.ORG_NUMSUBSIDIARIES = Me.ORG_NUMSUBSIDIARIES.Get(context)
		End If
		arg = Me.ORG_PARENTCORPID.Expression
		If Not arg Is Nothing Then
			fd.ORG_PARENTCORPID = Me.ORG_PARENTCORPID.Get(context)
		End If
		arg = Me.MARITALSTATUSCODEID.Expression
		If Not arg Is Nothing Then
			fd.MARITALSTATUSCODEID = Me.MARITALSTATUSCODEID.Get(context)
		End If
		' Spouse fields begin here. SPOUSE_ID and the spouse name and lookup fields are copied
		' side by side, with no check that only one way of identifying the spouse is supplied.
		arg = Me.SPOUSE_ID.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_ID = Me.SPOUSE_ID.Get(context)
		End If
		arg = Me.SPOUSE_TITLECODEID.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
		End If
		arg = Me.SPOUSE_FIRSTNAME.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
		End If
		arg = Me.SPOUSE_NICKNAME.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
		End If
		arg = Me.SPOUSE_MIDDLENAME.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
		End If
		arg = Me.SPOUSE_MAIDENNAME.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
		End If
		arg = Me.SPOUSE_LASTNAME.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_LASTNAME = Me.SPOUSE_LASTNAME.Get(context)
		End If
		arg = Me.SPOUSE_SUFFIXCODEID.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
		End If
		arg = Me.SPOUSE_BIRTHDATE.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
		End If
		arg = Me.SPOUSE_GENDERCODE.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
		End If
		arg = Me.SPOUSE_LOOKUPID.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_LOOKUPID = Me.SPOUSE_LOOKUPID.Get(context)
		End If
		arg = Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
		End If
		arg = Me.SPOUSE_RECIPROCALTYPECODEID.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
		End If
		' Business fields begin here and follow the same rule: each one is copied when bound, with
		' no check against BUSINESS_ID or BUSINESS_LOOKUPID.
		arg = Me.BUSINESS_ID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_ID = Me.BUSINESS_ID.Get(context)
		End If
		arg = Me.BUSINESS_ADDRESSBLOCK.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_ADDRESSBLOCK = Me.BUSINESS_ADDRESSBLOCK.Get(context)
		End If
		arg = Me.BUSINESS_ADDRESSTYPECODEID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_ADDRESSTYPECODEID = Me.BUSINESS_ADDRESSTYPECODEID.Get(context)
		End If
		arg = Me.BUSINESS_CART.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_CART = Me.BUSINESS_CART.Get(context)
		End If
		arg = Me.BUSINESS_CITY.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_CITY = Me.BUSINESS_CITY.Get(context)
		End If
		arg = Me.BUSINESS_COUNTRYID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_COUNTRYID = Me.BUSINESS_COUNTRYID.Get(context)
		End If
		' The do-not-mail flag and its reason code are copied independently. A reason can be set
		' while the flag is False or Nothing, and the reverse is also possible.
		arg = Me.BUSINESS_DONOTMAIL.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_DONOTMAIL = Me.BUSINESS_DONOTMAIL.Get(context)
		End If
		arg = Me.BUSINESS_DONOTMAILREASONCODEID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_DONOTMAILREASONCODEID = Me.BUSINESS_DONOTMAILREASONCODEID.Get(context)
		End If
		arg = Me.BUSINESS_DPC.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_DPC = Me.BUSINESS_DPC.Get(context)
		End If
		arg = Me.BUSINESS_EMAILADDRESS.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_EMAILADDRESS = Me.BUSINESS_EMAILADDRESS.Get(context)
		End If
		arg = Me.BUSINESS_EMAILADDRESSTYPECODEID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_EMAILADDRESSTYPECODEID = Me.BUSINESS_EMAILADDRESSTYPECODEID.Get(context)
		End If
		arg = Me.BUSINESS_INDUSTRYCODEID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_INDUSTRYCODEID = Me.BUSINESS_INDUSTRYCODEID.Get(context)
		End If
		arg = Me.BUSINESS_LOOKUPID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_LOOKUPID = Me.BUSINESS_LOOKUPID.Get(context)
		End If
		arg = Me.BUSINESS_LOT.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_LOT = Me.BUSINESS_LOT.Get(context)
		End If
		arg = Me.BUSINESS_NAME.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_NAME = Me.BUSINESS_NAME.Get(context)
		End If
		' Counts pass through without range checks. A bound expression yielding Nothing writes
		' Nothing, not zero.
		arg = Me.BUSINESS_NUMEMPLOYEES.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_NUMEMPLOYEES = Me.BUSINESS_NUMEMPLOYEES.Get(context)
		End If
		arg = Me.BUSINESS_NUMSUBSIDIARIES.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_NUMSUBSIDIARIES = Me.BUSINESS_NUMSUBSIDIARIES.Get(context)
		End If
		arg = Me.BUSINESS_PARENTCORPID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_PARENTCORPID = Me.BUSINESS_PARENTCORPID.Get(context)
		End If
		arg = Me.BUSINESS_PHONENUMBER.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_PHONENUMBER = Me.BUSINESS_PHONENUMBER.Get(context)
		End If
		arg = Me.BUSINESS_PHONE_COUNTRYID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_PHONE_COUNTRYID = Me.BUSINESS_PHONE_COUNTRYID.Get(context)
		End If
		arg = Me.BUSINESS_PHONETYPECODEID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_PHONETYPECODEID = Me.BUSINESS_PHONETYPECODEID.Get(context)
		End If
		arg = Me.BUSINESS_RELATIONSHIPTYPECODEID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_RELATIONSHIPTYPECODEID = Me.BUSINESS_RELATIONSHIPTYPECODEID.Get(context)
		End If
		arg = Me.BUSINESS_RECIPROCALTYPECODEID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_RECIPROCALTYPECODEID = Me.BUSINESS_RECIPROCALTYPECODEID.Get(context)
		End If
		arg = Me.BUSINESS_STATEID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_STATEID = Me.BUSINESS_STATEID.Get(context)
		End If
		arg = Me.BUSINESS_WEBADDRESS.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_WEBADDRESS = Me.BUSINESS_WEBADDRESS.Get(context)
		End If
		arg = Me.BUSINESS_POSTCODE.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_POSTCODE = Me.BUSINESS_POSTCODE.Get(context)
		End If
		' The four SIMPLELIST blocks copy their values just like the non-SIMPLELIST type code
		' blocks above. If both are bound, both reach fd unchanged.
		arg = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
		End If
		arg = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
		End If
		arg = Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
		End If
		arg = Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
		End If
		arg = Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		End If
		' A Decimal match factor: once bound, any value is written, including 0 or a negative
		' number, because the argument cannot carry Nothing to mean "no value".
		arg = Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
		End If
		arg = Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		End If
		arg = Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
		End If
		arg = Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
		End If
		arg = Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
		End If
		' A DateTime? value is assigned directly, so its Kind and time of day reach fd unchanged;
		' no conversion or truncation happens here.
		arg = Me.BUSINESS_EMAILADDRESSSTARTDATE.Expression
		If Not arg Is Nothing Then
			fd.BUSINESS_EMAILADDRESSSTARTDATE = Me.BUSINESS_EMAILADDRESSSTARTDATE.Get(context)
		End If
		arg = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		End If
		arg = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
		End If
		arg = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		End If
		arg = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
		End If
		arg = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
		End If
		arg = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
		End If
		' The last block. A newly declared argument needs its own block after this one as well, or
		' its value is never copied to fd.
		arg = Me.SPOUSE_IMPORTLOOKUPID.Expression
		If Not arg Is Nothing Then
			fd.SPOUSE_IMPORTLOOKUPID = Me.SPOUSE_IMPORTLOOKUPID.Get(context)
		End If
	End Sub

	''' <summary>
	''' Supplies the form data by delegating entirely to the shared LoadData of the client class in
	''' the WebApiClient namespace. The provider and contextRecordId are passed through unchanged,
	''' with no null or format check here. The context argument is not used in this method.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentUpdateBatchRowAddFormData
		Dim result As ConstituentUpdateBatchRowAddFormData
		' The Global qualifier is needed because this activity class and the client class share
		' both the name ConstituentUpdateBatchRowAddForm and the trailing namespace
		' AddForms.BatchConstituentUpdate. An unqualified name would resolve to this activity
		' class instead of the client.
		result = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchConstituentUpdate.ConstituentUpdateBatchRowAddForm.LoadData(provider, contextRecordId)
		Return result
	End Function

	#Region "Catalog Spec"
	''' <summary>
	''' Catalog metadata is fixed literal text. These four properties read no arguments and no
	''' context, so they return the same values at design time and at run time.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Constituent Update Batch Row Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			' The trailing space is part of the returned string, so any exact comparison against
			' this description must include it.
			Return "Add dataform template for constituent update batch records. "
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Batch Constituent Update"
		End Get
	End Property

	''' <summary>
	''' Returned separately from CatalogSpecRecordType, so the record this form adds and the context
	''' record it runs under can be described by different type names.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Batch"
		End Get
	End Property

	#End Region


End Class
End Namespace
