' Defines a workflow activity that fills a ConstituentBatchRowCommitAddForm3Data object from
' workflow arguments and leaves the rest of the add-form handling to the generic AddForm base
' class. Each of its 155 public properties is an InArgument stored in a private m_ field.
' AssignValuesToFormData copies every bound argument, in declaration order, into the member of the
' same name on the data object, and skips arguments that have no expression. ExecuteDataFormLoad
' gets a data object from the static LoadData of the web API client form, passing only the
' provider. The four CatalogSpec properties return fixed strings that describe the activity.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Constituent
	''' <summary>
	''' The toolbox attribute names an image resource by a literal resource string and gives the
	''' label shown for the activity, and the Designer attribute attaches the shared
	''' AddFormDesigner. The resource name is a plain string, so renaming the namespace or the image
	''' file is not picked up by it and the string must be edited to match. The class is
	''' NotInheritable and closes the generic AddForm base over
	''' ConstituentBatchRowCommitAddForm3Data, which fixes the type of fd in AssignValuesToFormData
	''' and the return type of ExecuteDataFormLoad.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowCommitAddForm3")> _
	<System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentBatchRowCommitAddForm3
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data)
		
#Region "Public Properties"
		''' <summary>
		''' Every property in this class has the same shape: a public get/set over a private m_
		''' field of type InArgument(Of T), where T matches the type of the member of the same name
		''' on the data class. The property only stores the argument object it is given and never
		''' evaluates it. The value behind it is read later, inside AssignValuesToFormData, through
		''' Get(context). Adding a property without a matching guarded block there means its value
		''' is never copied.
		''' </summary>
		Public Property BATCHNUMBER As System.Activities.InArgument(Of String)
			Get
				Return m_BATCHNUMBER
			End Get
			Set
				m_BATCHNUMBER = Value
			End Set
		End Property
		''' <summary>
		''' The backing field is written only by the setter above. Nothing else in the class assigns
		''' or replaces it, so AssignValuesToFormData sees exactly the argument object that was last
		''' set through the property.
		''' </summary>
		Private m_BATCHNUMBER As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' Typed with the nested ISORGANIZATIONVALUES type of the data class rather than with
		''' Boolean, so the value passes through with no conversion in this class. If that nested
		''' type is renamed or replaced, this property, its field and the assignment in
		''' AssignValuesToFormData must change together, or the assignment no longer compiles.
		''' </summary>
		Public Property ISORGANIZATION As System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data.ISORGANIZATIONVALUES)
			Get
				Return m_ISORGANIZATION
			End Get
			Set
				m_ISORGANIZATION = Value
			End Set
		End Property
		Private m_ISORGANIZATION As System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data.ISORGANIZATIONVALUES)
		
		''' <summary>
		''' For String arguments such as this one, a bound expression that yields Nothing is still
		''' copied, so fd.KEYNAME becomes Nothing. Only an argument with no expression leaves the
		''' member as it was. For example, binding this argument to a variable that holds Nothing
		''' clears a value already present on fd, while leaving the property unset keeps that value.
		''' </summary>
		Public Property KEYNAME As System.Activities.InArgument(Of String)
			Get
				Return m_KEYNAME
			End Get
			Set
				m_KEYNAME = Value
			End Set
		End Property
		''' <summary>
		''' Like the other string fields, this holds the argument object and not the text. An empty
		''' string and Nothing are told apart only when the expression is evaluated, and neither is
		''' turned into the other anywhere in this class.
		''' </summary>
		Private m_KEYNAME As System.Activities.InArgument(Of String)
		
		Public Property FIRSTNAME As System.Activities.InArgument(Of String)
			Get
				Return m_FIRSTNAME
			End Get
			Set
				m_FIRSTNAME = Value
			End Set
		End Property
		Private m_FIRSTNAME As System.Activities.InArgument(Of String)
		
		Public Property MIDDLENAME As System.Activities.InArgument(Of String)
			Get
				Return m_MIDDLENAME
			End Get
			Set
				m_MIDDLENAME = Value
			End Set
		End Property
		Private m_MIDDLENAME As System.Activities.InArgument(Of String)
		
		Public Property MAIDENNAME As System.Activities.InArgument(Of String)
			Get
				Return m_MAIDENNAME
			End Get
			Set
				m_MAIDENNAME = Value
			End Set
		End Property
		Private m_MAIDENNAME As System.Activities.InArgument(Of String)
		
		Public Property NICKNAME As System.Activities.InArgument(Of String)
			Get
				Return m_NICKNAME
			End Get
			Set
				m_NICKNAME = Value
			End Set
		End Property
		Private m_NICKNAME As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' Guid codes are declared as Nullable(Of Guid), so an expression can produce "no value"
		''' and have it copied. A bound expression that returns Nothing sets fd.TITLECODEID to a
		''' Nullable with HasValue False. That differs from leaving the argument unbound, where the
		''' member keeps whatever it held when fd arrived.
		''' </summary>
		Public Property TITLECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_TITLECODEID
			End Get
			Set
				m_TITLECODEID = Value
			End Set
		End Property
		Private m_TITLECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property SUFFIXCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_SUFFIXCODEID
			End Get
			Set
				m_SUFFIXCODEID = Value
			End Set
		End Property
		Private m_SUFFIXCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' FuzzyDate values are handed over exactly as the expression returns them. This class does
		''' no parsing, range check or conversion on them, so any rule about partial or invalid
		''' dates is applied outside this file.
		''' </summary>
		Public Property BIRTHDATE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
			Get
				Return m_BIRTHDATE
			End Get
			Set
				m_BIRTHDATE = Value
			End Set
		End Property
		Private m_BIRTHDATE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
		
		''' <summary>
		''' GENDERCODE uses the data class's nested GENDERCODEVALUES type, and the spouse's gender
		''' further down uses a separate nested type. The two are distinct types, so a value from
		''' one cannot be assigned to the other property without a conversion, even if their members
		''' look alike.
		''' </summary>
		Public Property GENDERCODE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data.GENDERCODEVALUES)
			Get
				Return m_GENDERCODE
			End Get
			Set
				m_GENDERCODE = Value
			End Set
		End Property
		Private m_GENDERCODE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data.GENDERCODEVALUES)
		
		Public Property WEBADDRESS As System.Activities.InArgument(Of String)
			Get
				Return m_WEBADDRESS
			End Get
			Set
				m_WEBADDRESS = Value
			End Set
		End Property
		Private m_WEBADDRESS As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' Industry and parent-organisation identifiers are plain nullable Guids like the other
		''' code IDs. Nothing here checks that a parent identifier differs from any other identifier
		''' on the form; each one is copied on its own guard.
		''' </summary>
		Public Property INDUSTRYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_INDUSTRYCODEID
			End Get
			Set
				m_INDUSTRYCODEID = Value
			End Set
		End Property
		Private m_INDUSTRYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PARENTCORPID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PARENTCORPID
			End Get
			Set
				m_PARENTCORPID = Value
			End Set
		End Property
		Private m_PARENTCORPID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' Counts are Nullable(Of Integer) and are not range-checked here. Zero or negative numbers
		''' reach fd unchanged, so any limit on them has to be enforced wherever the form data is
		''' consumed.
		''' </summary>
		Public Property NUMEMPLOYEES As System.Activities.InArgument(Of System.Nullable(Of Integer))
			Get
				Return m_NUMEMPLOYEES
			End Get
			Set
				m_NUMEMPLOYEES = Value
			End Set
		End Property
		Private m_NUMEMPLOYEES As System.Activities.InArgument(Of System.Nullable(Of Integer))
		
		Public Property NUMSUBSIDIARIES As System.Activities.InArgument(Of System.Nullable(Of Integer))
			Get
				Return m_NUMSUBSIDIARIES
			End Get
			Set
				m_NUMSUBSIDIARIES = Value
			End Set
		End Property
		Private m_NUMSUBSIDIARIES As System.Activities.InArgument(Of System.Nullable(Of Integer))
		
		''' <summary>
		''' The ADDRESS_ properties map one-to-one onto ADDRESS_ members of the data object. The
		''' prefix is part of each member name, so the property name and the fd member must stay
		''' spelled the same on both sides of the assignment in AssignValuesToFormData, or the copy
		''' fails to compile.
		''' </summary>
		Public Property ADDRESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_ADDRESS_ADDRESSTYPECODEID
			End Get
			Set
				m_ADDRESS_ADDRESSTYPECODEID = Value
			End Set
		End Property
		Private m_ADDRESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property ADDRESS_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_ADDRESS_COUNTRYID
			End Get
			Set
				m_ADDRESS_COUNTRYID = Value
			End Set
		End Property
		Private m_ADDRESS_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' Free-text address parts such as the block, city and postcode are copied verbatim. No
		''' trimming, splitting or formatting happens in this class, so line breaks or extra spaces
		''' in the expression result reach fd unchanged.
		''' </summary>
		Public Property ADDRESS_ADDRESSBLOCK As System.Activities.InArgument(Of String)
			Get
				Return m_ADDRESS_ADDRESSBLOCK
			End Get
			Set
				m_ADDRESS_ADDRESSBLOCK = Value
			End Set
		End Property
		Private m_ADDRESS_ADDRESSBLOCK As System.Activities.InArgument(Of String)
		
		Public Property ADDRESS_CITY As System.Activities.InArgument(Of String)
			Get
				Return m_ADDRESS_CITY
			End Get
			Set
				m_ADDRESS_CITY = Value
			End Set
		End Property
		Private m_ADDRESS_CITY As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' State and country are separate nullable Guids, and no check ties one to the other here.
		''' A state with no country, or the reverse, is copied exactly as bound.
		''' </summary>
		Public Property ADDRESS_STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_ADDRESS_STATEID
			End Get
			Set
				m_ADDRESS_STATEID = Value
			End Set
		End Property
		Private m_ADDRESS_STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property ADDRESS_POSTCODE As System.Activities.InArgument(Of String)
			Get
				Return m_ADDRESS_POSTCODE
			End Get
			Set
				m_ADDRESS_POSTCODE = Value
			End Set
		End Property
		Private m_ADDRESS_POSTCODE As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' Nullable(Of Boolean) has three states here: True, False and Nothing. A bound expression
		''' that returns Nothing writes Nothing rather than False, and an unbound argument writes
		''' nothing at all. A maintainer who switches this to plain Boolean would lose the
		''' difference between "explicitly unset" and False.
		''' </summary>
		Public Property ADDRESS_DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_ADDRESS_DONOTMAIL
			End Get
			Set
				m_ADDRESS_DONOTMAIL = Value
			End Set
		End Property
		Private m_ADDRESS_DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		Public Property ADDRESS_COUNTYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_ADDRESS_COUNTYCODEID
			End Get
			Set
				m_ADDRESS_COUNTYCODEID = Value
			End Set
		End Property
		Private m_ADDRESS_COUNTYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property ADDRESS_OMITFROMVALIDATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_ADDRESS_OMITFROMVALIDATION
			End Get
			Set
				m_ADDRESS_OMITFROMVALIDATION = Value
			End Set
		End Property
		Private m_ADDRESS_OMITFROMVALIDATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		''' <summary>
		''' The district and precinct code IDs are independent nullable Guids. None of them is
		''' derived from the address text or from each other in this class, so each must be bound on
		''' its own if it is wanted.
		''' </summary>
		Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_ADDRESS_CONGRESSIONALDISTRICTCODEID
			End Get
			Set
				m_ADDRESS_CONGRESSIONALDISTRICTCODEID = Value
			End Set
		End Property
		Private m_ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_ADDRESS_STATEHOUSEDISTRICTCODEID
			End Get
			Set
				m_ADDRESS_STATEHOUSEDISTRICTCODEID = Value
			End Set
		End Property
		Private m_ADDRESS_STATEHOUSEDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property ADDRESS_STATESENATEDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_ADDRESS_STATESENATEDISTRICTCODEID
			End Get
			Set
				m_ADDRESS_STATESENATEDISTRICTCODEID = Value
			End Set
		End Property
		Private m_ADDRESS_STATESENATEDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property ADDRESS_LOCALPRECINCTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_ADDRESS_LOCALPRECINCTCODEID
			End Get
			Set
				m_ADDRESS_LOCALPRECINCTCODEID = Value
			End Set
		End Property
		Private m_ADDRESS_LOCALPRECINCTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property ADDRESS_INFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_ADDRESS_INFOSOURCECODEID
			End Get
			Set
				m_ADDRESS_INFOSOURCECODEID = Value
			End Set
		End Property
		Private m_ADDRESS_INFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property ADDRESS_REGIONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_ADDRESS_REGIONCODEID
			End Get
			Set
				m_ADDRESS_REGIONCODEID = Value
			End Set
		End Property
		Private m_ADDRESS_REGIONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' Date values are copied as the expression produces them, with no time-zone shift,
		''' truncation to a day or defaulting to the current time in this class. Nothing here stamps
		''' this date when the activity runs.
		''' </summary>
		Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
			Get
				Return m_ADDRESS_LASTVALIDATIONATTEMPTDATE
			End Get
			Set
				m_ADDRESS_LASTVALIDATIONATTEMPTDATE = Value
			End Set
		End Property
		Private m_ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
		
		''' <summary>
		''' The validation message is an ordinary string argument. Because it is copied
		''' independently of the validation date above, binding one without the other leaves the
		''' other as it was on fd.
		''' </summary>
		Public Property ADDRESS_VALIDATIONMESSAGE As System.Activities.InArgument(Of String)
			Get
				Return m_ADDRESS_VALIDATIONMESSAGE
			End Get
			Set
				m_ADDRESS_VALIDATIONMESSAGE = Value
			End Set
		End Property
		Private m_ADDRESS_VALIDATIONMESSAGE As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' Declared as Nullable(Of Integer) despite its name, so the expression must yield an
		''' integer or Nothing; no string or structured value can be bound here without a conversion
		''' in the workflow.
		''' </summary>
		Public Property ADDRESS_CERTIFICATIONDATA As System.Activities.InArgument(Of System.Nullable(Of Integer))
			Get
				Return m_ADDRESS_CERTIFICATIONDATA
			End Get
			Set
				m_ADDRESS_CERTIFICATIONDATA = Value
			End Set
		End Property
		Private m_ADDRESS_CERTIFICATIONDATA As System.Activities.InArgument(Of System.Nullable(Of Integer))
		
		''' <summary>
		''' The main email uses two arguments, a type code and the address text. Both are copied on
		''' separate guards, so an address can be set with no type code, or a type code with no
		''' address. This class does not pair them.
		''' </summary>
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_EMAILADDRESS_EMAILADDRESSTYPECODEID
			End Get
			Set
				m_EMAILADDRESS_EMAILADDRESSTYPECODEID = Value
			End Set
		End Property
		Private m_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)
			Get
				Return m_EMAILADDRESS_EMAILADDRESS
			End Get
			Set
				m_EMAILADDRESS_EMAILADDRESS = Value
			End Set
		End Property
		Private m_EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' The custom identifier is passed through as text. Uniqueness or format rules are not
		''' checked anywhere in this file.
		''' </summary>
		Public Property CUSTOMIDENTIFIER As System.Activities.InArgument(Of String)
			Get
				Return m_CUSTOMIDENTIFIER
			End Get
			Set
				m_CUSTOMIDENTIFIER = Value
			End Set
		End Property
		Private m_CUSTOMIDENTIFIER As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' This class never reads VALIDATEONLY. Like every other argument it is only copied onto
		''' fd, so whatever effect it has is decided by code that consumes the form data, not by any
		''' branch here.
		''' </summary>
		Public Property VALIDATEONLY As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_VALIDATEONLY
			End Get
			Set
				m_VALIDATEONLY = Value
			End Set
		End Property
		Private m_VALIDATEONLY As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		''' <summary>
		''' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT are declared after VALIDATEONLY, not beside
		''' the other ADDRESS_ members. AssignValuesToFormData follows declaration order, so they
		''' are evaluated at this point in the sequence. That order matters only if bound
		''' expressions have side effects or throw.
		''' </summary>
		Public Property ADDRESS_CART As System.Activities.InArgument(Of String)
			Get
				Return m_ADDRESS_CART
			End Get
			Set
				m_ADDRESS_CART = Value
			End Set
		End Property
		Private m_ADDRESS_CART As System.Activities.InArgument(Of String)
		
		Public Property ADDRESS_DPC As System.Activities.InArgument(Of String)
			Get
				Return m_ADDRESS_DPC
			End Get
			Set
				m_ADDRESS_DPC = Value
			End Set
		End Property
		Private m_ADDRESS_DPC As System.Activities.InArgument(Of String)
		
		Public Property ADDRESS_LOT As System.Activities.InArgument(Of String)
			Get
				Return m_ADDRESS_LOT
			End Get
			Set
				m_ADDRESS_LOT = Value
			End Set
		End Property
		Private m_ADDRESS_LOT As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' The address start and end dates use MonthDay rather than FuzzyDate or Date. No check is
		''' made here that the end follows the start; each is copied as bound.
		''' </summary>
		Public Property ADDRESS_STARTDATE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.MonthDay)
			Get
				Return m_ADDRESS_STARTDATE
			End Get
			Set
				m_ADDRESS_STARTDATE = Value
			End Set
		End Property
		Private m_ADDRESS_STARTDATE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.MonthDay)
		
		Public Property ADDRESS_ENDDATE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.MonthDay)
			Get
				Return m_ADDRESS_ENDDATE
			End Get
			Set
				m_ADDRESS_ENDDATE = Value
			End Set
		End Property
		Private m_ADDRESS_ENDDATE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.MonthDay)
		
		''' <summary>
		''' The addressee and salutation name-format settings each come as a pair: a type code ID
		''' and a function ID. All four are independent nullable Guids. Binding one member of a pair
		''' does not set or clear the other.
		''' </summary>
		Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
			End Get
			Set
				m_PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Value
			End Set
		End Property
		Private m_PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
			End Get
			Set
				m_PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Value
			End Set
		End Property
		Private m_PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYSALUTATION_NAMEFORMATTYPECODEID
			End Get
			Set
				m_PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Value
			End Set
		End Property
		Private m_PRIMARYSALUTATION_NAMEFORMATTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
			End Get
			Set
				m_PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Value
			End Set
		End Property
		Private m_PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' ISDECEASED and DECEASEDDATE are not checked against each other in this class. Either can
		''' be bound without the other, and a date can be copied while ISDECEASED is False or
		''' Nothing.
		''' </summary>
		Public Property ISDECEASED As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_ISDECEASED
			End Get
			Set
				m_ISDECEASED = Value
			End Set
		End Property
		Private m_ISDECEASED As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		Public Property DECEASEDDATE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
			Get
				Return m_DECEASEDDATE
			End Get
			Set
				m_DECEASEDDATE = Value
			End Set
		End Property
		Private m_DECEASEDDATE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
		
		''' <summary>
		''' The EDUCATIONALHISTORY_ members describe a single educational record on the form. Their
		''' declarations are split into two runs, one here and one after the GROUP properties, and
		''' AssignValuesToFormData copies them in that same split order.
		''' </summary>
		Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
			End Get
			Set
				m_EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' A nullable Boolean for the primary-record flag. An unbound argument leaves fd's value in
		''' place, so the flag on the record is whatever fd already held unless this is bound.
		''' </summary>
		Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_EDUCATIONALHISTORY_ISPRIMARYRECORD
			End Get
			Set
				m_EDUCATIONALHISTORY_ISPRIMARYRECORD = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_ISPRIMARYRECORD As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		''' <summary>
		''' Uses its own nested type of the data class,
		''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES. It is not interchangeable with the
		''' other nested value types used by ISORGANIZATION and the gender properties.
		''' </summary>
		Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
			Get
				Return m_EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
			End Get
			Set
				m_EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
		
		''' <summary>
		''' Class year is Nullable(Of Integer) with no range check. A year such as 0 or 99999 would
		''' be copied unchanged, and PREFERREDCLASSYEAR further down is a separate, independent
		''' argument.
		''' </summary>
		Public Property EDUCATIONALHISTORY_CLASSOF As System.Activities.InArgument(Of System.Nullable(Of Integer))
			Get
				Return m_EDUCATIONALHISTORY_CLASSOF
			End Get
			Set
				m_EDUCATIONALHISTORY_CLASSOF = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_CLASSOF As System.Activities.InArgument(Of System.Nullable(Of Integer))
		
		Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
			End Get
			Set
				m_EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property EDUCATIONALHISTORY_STARTDATE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
			Get
				Return m_EDUCATIONALHISTORY_STARTDATE
			End Get
			Set
				m_EDUCATIONALHISTORY_STARTDATE = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_STARTDATE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
		
		''' <summary>
		''' SPOUSEID and the SPOUSE_ name, date and email members are separate arguments. This class
		''' does not choose between an existing spouse identifier and the spouse name fields; it
		''' copies whichever of them are bound, and all of them if all are bound.
		''' </summary>
		Public Property SPOUSEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_SPOUSEID
			End Get
			Set
				m_SPOUSEID = Value
			End Set
		End Property
		Private m_SPOUSEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' The relationship and reciprocal type codes are copied independently. Nothing here
		''' derives the reciprocal from the relationship, so if only one is bound, the other keeps
		''' fd's existing value.
		''' </summary>
		Public Property SPOUSE_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_SPOUSE_RELATIONSHIPTYPECODEID
			End Get
			Set
				m_SPOUSE_RELATIONSHIPTYPECODEID = Value
			End Set
		End Property
		Private m_SPOUSE_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property SPOUSE_RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_SPOUSE_RECIPROCALTYPECODEID
			End Get
			Set
				m_SPOUSE_RECIPROCALTYPECODEID = Value
			End Set
		End Property
		Private m_SPOUSE_RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property SPOUSE_KEYNAME As System.Activities.InArgument(Of String)
			Get
				Return m_SPOUSE_KEYNAME
			End Get
			Set
				m_SPOUSE_KEYNAME = Value
			End Set
		End Property
		Private m_SPOUSE_KEYNAME As System.Activities.InArgument(Of String)
		
		Public Property SPOUSE_FIRSTNAME As System.Activities.InArgument(Of String)
			Get
				Return m_SPOUSE_FIRSTNAME
			End Get
			Set
				m_SPOUSE_FIRSTNAME = Value
			End Set
		End Property
		Private m_SPOUSE_FIRSTNAME As System.Activities.InArgument(Of String)
		
		Public Property SPOUSE_MIDDLENAME As System.Activities.InArgument(Of String)
			Get
				Return m_SPOUSE_MIDDLENAME
			End Get
			Set
				m_SPOUSE_MIDDLENAME = Value
			End Set
		End Property
		Private m_SPOUSE_MIDDLENAME As System.Activities.InArgument(Of String)
		
		Public Property SPOUSE_MAIDENNAME As System.Activities.InArgument(Of String)
			Get
				Return m_SPOUSE_MAIDENNAME
			End Get
			Set
				m_SPOUSE_MAIDENNAME = Value
			End Set
		End Property
		Private m_SPOUSE_MAIDENNAME As System.Activities.InArgument(Of String)
		
		Public Property SPOUSE_NICKNAME As System.Activities.InArgument(Of String)
			Get
				Return m_SPOUSE_NICKNAME
			End Get
			Set
				m_SPOUSE_NICKNAME = Value
			End Set
		End Property
		Private m_SPOUSE_NICKNAME As System.Activities.InArgument(Of String)
		
		Public Property SPOUSE_TITLECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_SPOUSE_TITLECODEID
			End Get
			Set
				m_SPOUSE_TITLECODEID = Value
			End Set
		End Property
		Private m_SPOUSE_TITLECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property SPOUSE_SUFFIXCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_SPOUSE_SUFFIXCODEID
			End Get
			Set
				m_SPOUSE_SUFFIXCODEID = Value
			End Set
		End Property
		Private m_SPOUSE_SUFFIXCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' The spouse's gender has its own nested type, SPOUSE_GENDERCODEVALUES, separate from
		''' GENDERCODEVALUES used for the main record. Code that copies a gender between the two
		''' needs an explicit conversion.
		''' </summary>
		Public Property SPOUSE_GENDERCODE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data.SPOUSE_GENDERCODEVALUES)
			Get
				Return m_SPOUSE_GENDERCODE
			End Get
			Set
				m_SPOUSE_GENDERCODE = Value
			End Set
		End Property
		Private m_SPOUSE_GENDERCODE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data.SPOUSE_GENDERCODEVALUES)
		
		Public Property SPOUSE_BIRTHDATE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
			Get
				Return m_SPOUSE_BIRTHDATE
			End Get
			Set
				m_SPOUSE_BIRTHDATE = Value
			End Set
		End Property
		Private m_SPOUSE_BIRTHDATE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
		
		''' <summary>
		''' The spouse email follows the same two-argument pattern as the main email: type code and
		''' address text, each with its own guard. The spouse email start date is declared much
		''' later, near the end of the class.
		''' </summary>
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
			End Get
			Set
				m_SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Value
			End Set
		End Property
		Private m_SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)
			Get
				Return m_SPOUSE_EMAILADDRESS_EMAILADDRESS
			End Get
			Set
				m_SPOUSE_EMAILADDRESS_EMAILADDRESS = Value
			End Set
		End Property
		Private m_SPOUSE_EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' The three SPOUSE_COPY_ flags are nullable Booleans that this class only transfers.
		''' Whether anything is copied to the spouse is decided by the consumer of fd, not here; a
		''' Nothing result is passed through as Nothing.
		''' </summary>
		Public Property SPOUSE_COPY_ADDRESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_SPOUSE_COPY_ADDRESS
			End Get
			Set
				m_SPOUSE_COPY_ADDRESS = Value
			End Set
		End Property
		Private m_SPOUSE_COPY_ADDRESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		Public Property SPOUSE_COPY_PHONENUMBER As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_SPOUSE_COPY_PHONENUMBER
			End Get
			Set
				m_SPOUSE_COPY_PHONENUMBER = Value
			End Set
		End Property
		Private m_SPOUSE_COPY_PHONENUMBER As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		Public Property SPOUSE_COPY_EMAILADDRESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_SPOUSE_COPY_EMAILADDRESS
			End Get
			Set
				m_SPOUSE_COPY_EMAILADDRESS = Value
			End Set
		End Property
		Private m_SPOUSE_COPY_EMAILADDRESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		''' <summary>
		''' The PRIMARYBUSINESS_ members describe a business record alongside the main one. Like the
		''' spouse group, PRIMARYBUSINESSID and the business name, phone, email and address fields
		''' are copied independently, with no choice between them made here.
		''' </summary>
		Public Property PRIMARYBUSINESSID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESSID
			End Get
			Set
				m_PRIMARYBUSINESSID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESSID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
			End Get
			Set
				m_PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_RECIPROCALTYPECODEID
			End Get
			Set
				m_PRIMARYBUSINESS_RECIPROCALTYPECODEID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_KEYNAME As System.Activities.InArgument(Of String)
			Get
				Return m_PRIMARYBUSINESS_KEYNAME
			End Get
			Set
				m_PRIMARYBUSINESS_KEYNAME = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_KEYNAME As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' The business phone is split into a type code, the number text and a country ID. The
		''' number is a string and is not normalised here, so formatting characters reach fd as
		''' entered.
		''' </summary>
		Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_PHONE_PHONETYPECODEID
			End Get
			Set
				m_PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_PHONE_PHONETYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_PHONE_NUMBER As System.Activities.InArgument(Of String)
			Get
				Return m_PRIMARYBUSINESS_PHONE_NUMBER
			End Get
			Set
				m_PRIMARYBUSINESS_PHONE_NUMBER = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_PHONE_NUMBER As System.Activities.InArgument(Of String)
		
		Public Property PRIMARYBUSINESS_PHONE_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_PHONE_COUNTRYID
			End Get
			Set
				m_PRIMARYBUSINESS_PHONE_COUNTRYID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_PHONE_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
			End Get
			Set
				m_PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)
			Get
				Return m_PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
			End Get
			Set
				m_PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' The business address repeats the shape of the main ADDRESS_ group, including CART, DPC
		''' and LOT. There is no link between the two groups in this class, so binding the main
		''' address does not fill the business address.
		''' </summary>
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
			End Get
			Set
				m_PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_ADDRESS_COUNTRYID
			End Get
			Set
				m_PRIMARYBUSINESS_ADDRESS_COUNTRYID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_ADDRESS_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As System.Activities.InArgument(Of String)
			Get
				Return m_PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
			End Get
			Set
				m_PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As System.Activities.InArgument(Of String)
		
		Public Property PRIMARYBUSINESS_ADDRESS_CITY As System.Activities.InArgument(Of String)
			Get
				Return m_PRIMARYBUSINESS_ADDRESS_CITY
			End Get
			Set
				m_PRIMARYBUSINESS_ADDRESS_CITY = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_ADDRESS_CITY As System.Activities.InArgument(Of String)
		
		Public Property PRIMARYBUSINESS_ADDRESS_STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_ADDRESS_STATEID
			End Get
			Set
				m_PRIMARYBUSINESS_ADDRESS_STATEID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_ADDRESS_STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As System.Activities.InArgument(Of String)
			Get
				Return m_PRIMARYBUSINESS_ADDRESS_POSTCODE
			End Get
			Set
				m_PRIMARYBUSINESS_ADDRESS_POSTCODE = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_ADDRESS_POSTCODE As System.Activities.InArgument(Of String)
		
		Public Property PRIMARYBUSINESS_ADDRESS_CART As System.Activities.InArgument(Of String)
			Get
				Return m_PRIMARYBUSINESS_ADDRESS_CART
			End Get
			Set
				m_PRIMARYBUSINESS_ADDRESS_CART = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_ADDRESS_CART As System.Activities.InArgument(Of String)
		
		Public Property PRIMARYBUSINESS_ADDRESS_DPC As System.Activities.InArgument(Of String)
			Get
				Return m_PRIMARYBUSINESS_ADDRESS_DPC
			End Get
			Set
				m_PRIMARYBUSINESS_ADDRESS_DPC = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_ADDRESS_DPC As System.Activities.InArgument(Of String)
		
		Public Property PRIMARYBUSINESS_ADDRESS_LOT As System.Activities.InArgument(Of String)
			Get
				Return m_PRIMARYBUSINESS_ADDRESS_LOT
			End Get
			Set
				m_PRIMARYBUSINESS_ADDRESS_LOT = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_ADDRESS_LOT As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' A separate Do-Not-Mail flag for the business address. Its reason code is declared much
		''' later as PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID, and nothing here checks that the
		''' flag and the reason agree.
		''' </summary>
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_PRIMARYBUSINESS_ADDRESS_DONOTMAIL
			End Get
			Set
				m_PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_ADDRESS_DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		Public Property PRIMARYBUSINESS_INDUSTRYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_INDUSTRYCODEID
			End Get
			Set
				m_PRIMARYBUSINESS_INDUSTRYCODEID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_INDUSTRYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_NUMEMPLOYEES As System.Activities.InArgument(Of System.Nullable(Of Integer))
			Get
				Return m_PRIMARYBUSINESS_NUMEMPLOYEES
			End Get
			Set
				m_PRIMARYBUSINESS_NUMEMPLOYEES = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_NUMEMPLOYEES As System.Activities.InArgument(Of System.Nullable(Of Integer))
		
		Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As System.Activities.InArgument(Of System.Nullable(Of Integer))
			Get
				Return m_PRIMARYBUSINESS_NUMSUBSIDIARIES
			End Get
			Set
				m_PRIMARYBUSINESS_NUMSUBSIDIARIES = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_NUMSUBSIDIARIES As System.Activities.InArgument(Of System.Nullable(Of Integer))
		
		Public Property PRIMARYBUSINESS_WEBADDRESS As System.Activities.InArgument(Of String)
			Get
				Return m_PRIMARYBUSINESS_WEBADDRESS
			End Get
			Set
				m_PRIMARYBUSINESS_WEBADDRESS = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_WEBADDRESS As System.Activities.InArgument(Of String)
		
		Public Property PRIMARYBUSINESS_PARENTCORPID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_PARENTCORPID
			End Get
			Set
				m_PRIMARYBUSINESS_PARENTCORPID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_PARENTCORPID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' A nullable Guid attribute identifier copied like any other code. This class applies no
		''' access decision based on it; it only sets the value on fd.
		''' </summary>
		Public Property CONSTIT_SECURITY_ATTRIBUTEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_CONSTIT_SECURITY_ATTRIBUTEID
			End Get
			Set
				m_CONSTIT_SECURITY_ATTRIBUTEID = Value
			End Set
		End Property
		Private m_CONSTIT_SECURITY_ATTRIBUTEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' The GROUP members are a type ID, a start date and a description. GROUPSTARTDATE is a
		''' plain nullable Date, unlike the FuzzyDate values used elsewhere, so a partial date
		''' cannot be expressed through it.
		''' </summary>
		Public Property GROUPTYPEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_GROUPTYPEID
			End Get
			Set
				m_GROUPTYPEID = Value
			End Set
		End Property
		Private m_GROUPTYPEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property GROUPSTARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
			Get
				Return m_GROUPSTARTDATE
			End Get
			Set
				m_GROUPSTARTDATE = Value
			End Set
		End Property
		Private m_GROUPSTARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
		
		Public Property GROUPDESCRIPTION As System.Activities.InArgument(Of String)
			Get
				Return m_GROUPDESCRIPTION
			End Get
			Set
				m_GROUPDESCRIPTION = Value
			End Set
		End Property
		Private m_GROUPDESCRIPTION As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' The second run of EDUCATIONALHISTORY_ members starts here. It is copied after the GROUP
		''' members, so an expression failing in the group section stops these from being assigned
		''' at all.
		''' </summary>
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
			End Get
			Set
				m_EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
			End Get
			Set
				m_EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
			End Get
			Set
				m_EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
			End Get
			Set
				m_EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' The preferred class year is separate from EDUCATIONALHISTORY_CLASSOF. Neither is derived
		''' from the other here, and both can carry different values on fd.
		''' </summary>
		Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As System.Activities.InArgument(Of System.Nullable(Of Integer))
			Get
				Return m_EDUCATIONALHISTORY_PREFERREDCLASSYEAR
			End Get
			Set
				m_EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_PREFERREDCLASSYEAR As System.Activities.InArgument(Of System.Nullable(Of Integer))
		
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
			End Get
			Set
				m_EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' Source date, date graduated and date left are FuzzyDate values, copied with no ordering
		''' check. For example, a date left earlier than the start date is accepted by this class as
		''' bound.
		''' </summary>
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
			Get
				Return m_EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE
			End Get
			Set
				m_EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
		
		Public Property EDUCATIONALHISTORY_COMMENT As System.Activities.InArgument(Of String)
			Get
				Return m_EDUCATIONALHISTORY_COMMENT
			End Get
			Set
				m_EDUCATIONALHISTORY_COMMENT = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_COMMENT As System.Activities.InArgument(Of String)
		
		Public Property EDUCATIONALHISTORY_DATEGRADUATED As System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
			Get
				Return m_EDUCATIONALHISTORY_DATEGRADUATED
			End Get
			Set
				m_EDUCATIONALHISTORY_DATEGRADUATED = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_DATEGRADUATED As System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
		
		Public Property EDUCATIONALHISTORY_DATELEFT As System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
			Get
				Return m_EDUCATIONALHISTORY_DATELEFT
			End Get
			Set
				m_EDUCATIONALHISTORY_DATELEFT = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_DATELEFT As System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
		
		Public Property EDUCATIONALHISTORY_LEVELCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_EDUCATIONALHISTORY_LEVELCODEID
			End Get
			Set
				m_EDUCATIONALHISTORY_LEVELCODEID = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_LEVELCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property EDUCATIONALHISTORY_REASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_EDUCATIONALHISTORY_REASONCODEID
			End Get
			Set
				m_EDUCATIONALHISTORY_REASONCODEID = Value
			End Set
		End Property
		Private m_EDUCATIONALHISTORY_REASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' The reason code for the main address's Do-Not-Mail setting is declared far from
		''' ADDRESS_DONOTMAIL. No consistency check exists between the two; each follows its own
		''' guard in AssignValuesToFormData.
		''' </summary>
		Public Property ADDRESS_DONOTMAILREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_ADDRESS_DONOTMAILREASONCODEID
			End Get
			Set
				m_ADDRESS_DONOTMAILREASONCODEID = Value
			End Set
		End Property
		Private m_ADDRESS_DONOTMAILREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
			End Get
			Set
				m_PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' Two separate primary-organisation flags exist: one for the business record and one for
		''' the main record. They are copied independently, so setting one does not affect the
		''' other.
		''' </summary>
		Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_PRIMARYBUSINESS_ISPRIMARYORGANIZATION
			End Get
			Set
				m_PRIMARYBUSINESS_ISPRIMARYORGANIZATION = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_ISPRIMARYORGANIZATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		Public Property ISPRIMARYORGANIZATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_ISPRIMARYORGANIZATION
			End Get
			Set
				m_ISPRIMARYORGANIZATION = Value
			End Set
		End Property
		Private m_ISPRIMARYORGANIZATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		''' <summary>
		''' The site identifier is a nullable Guid passed through unchanged. This class does not
		''' default it from the context or from any other argument.
		''' </summary>
		Public Property CONSTITUENT_SITEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_CONSTITUENT_SITEID
			End Get
			Set
				m_CONSTITUENT_SITEID = Value
			End Set
		End Property
		Private m_CONSTITUENT_SITEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' A nullable Boolean copied like the SPOUSE_COPY_ flags. This class performs no copying of
		''' contact details itself.
		''' </summary>
		Public Property PRIMARYMEMBER_COPYCONTACTINFO As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_PRIMARYMEMBER_COPYCONTACTINFO
			End Get
			Set
				m_PRIMARYMEMBER_COPYCONTACTINFO = Value
			End Set
		End Property
		Private m_PRIMARYMEMBER_COPYCONTACTINFO As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		''' <summary>
		''' The job title, division and department are free text, while job category, career level
		''' and schedule are nullable Guid codes. The text fields are not matched to the codes
		''' anywhere in this file.
		''' </summary>
		Public Property PRIMARYBUSINESS_JOBTITLE As System.Activities.InArgument(Of String)
			Get
				Return m_PRIMARYBUSINESS_JOBTITLE
			End Get
			Set
				m_PRIMARYBUSINESS_JOBTITLE = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_JOBTITLE As System.Activities.InArgument(Of String)
		
		Public Property PRIMARYBUSINESS_JOBCATEGORYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_JOBCATEGORYCODEID
			End Get
			Set
				m_PRIMARYBUSINESS_JOBCATEGORYCODEID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_JOBCATEGORYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_CAREERLEVELCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_CAREERLEVELCODEID
			End Get
			Set
				m_PRIMARYBUSINESS_CAREERLEVELCODEID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_CAREERLEVELCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID
			End Get
			Set
				m_PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' The second title and suffix codes, for the main record and the spouse, are independent
		''' of TITLECODEID and SUFFIXCODEID. Binding only the second code leaves the first as fd
		''' held it.
		''' </summary>
		Public Property TITLE2CODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_TITLE2CODEID
			End Get
			Set
				m_TITLE2CODEID = Value
			End Set
		End Property
		Private m_TITLE2CODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property SUFFIX2CODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_SUFFIX2CODEID
			End Get
			Set
				m_SUFFIX2CODEID = Value
			End Set
		End Property
		Private m_SUFFIX2CODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property SPOUSE_TITLE2CODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_SPOUSE_TITLE2CODEID
			End Get
			Set
				m_SPOUSE_TITLE2CODEID = Value
			End Set
		End Property
		Private m_SPOUSE_TITLE2CODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property SPOUSE_SUFFIX2CODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_SPOUSE_SUFFIX2CODEID
			End Get
			Set
				m_SPOUSE_SUFFIX2CODEID = Value
			End Set
		End Property
		Private m_SPOUSE_SUFFIX2CODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_JOBDIVISION As System.Activities.InArgument(Of String)
			Get
				Return m_PRIMARYBUSINESS_JOBDIVISION
			End Get
			Set
				m_PRIMARYBUSINESS_JOBDIVISION = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_JOBDIVISION As System.Activities.InArgument(Of String)
		
		Public Property PRIMARYBUSINESS_JOBDEPARTMENT As System.Activities.InArgument(Of String)
			Get
				Return m_PRIMARYBUSINESS_JOBDEPARTMENT
			End Get
			Set
				m_PRIMARYBUSINESS_JOBDEPARTMENT = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_JOBDEPARTMENT As System.Activities.InArgument(Of String)
		
		Public Property PRIMARYBUSINESS_JOBSCHEDULECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_JOBSCHEDULECODEID
			End Get
			Set
				m_PRIMARYBUSINESS_JOBSCHEDULECODEID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_JOBSCHEDULECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' The SIMPLELIST relationship and reciprocal codes exist alongside
		''' SPOUSE_RELATIONSHIPTYPECODEID and the matching business codes. Both versions are copied
		''' if bound, and this class does not reconcile them or prefer one over the other.
		''' </summary>
		Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
			End Get
			Set
				m_SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = Value
			End Set
		End Property
		Private m_SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
			End Get
			Set
				m_SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = Value
			End Set
		End Property
		Private m_SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
			End Get
			Set
				m_PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
			End Get
			Set
				m_PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' Ethnicity, religion, target and income are single nullable Guid codes with no
		''' cross-checks. Each is written only when its own argument has an expression.
		''' </summary>
		Public Property ETHNICITYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_ETHNICITYCODEID
			End Get
			Set
				m_ETHNICITYCODEID = Value
			End Set
		End Property
		Private m_ETHNICITYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property RELIGIONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_RELIGIONCODEID
			End Get
			Set
				m_RELIGIONCODEID = Value
			End Set
		End Property
		Private m_RELIGIONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property TARGETCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_TARGETCODEID
			End Get
			Set
				m_TARGETCODEID = Value
			End Set
		End Property
		Private m_TARGETCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property INCOMECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_INCOMECODEID
			End Get
			Set
				m_INCOMECODEID = Value
			End Set
		End Property
		Private m_INCOMECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property BIRTHPLACE As System.Activities.InArgument(Of String)
			Get
				Return m_BIRTHPLACE
			End Get
			Set
				m_BIRTHPLACE = Value
			End Set
		End Property
		Private m_BIRTHPLACE As System.Activities.InArgument(Of String)
		
		''' <summary>
		''' BATCHROWID is a nullable Guid declared near the end, so it is assigned late in
		''' AssignValuesToFormData. If an earlier expression throws, it is never set on fd by this
		''' method.
		''' </summary>
		Public Property BATCHROWID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_BATCHROWID
			End Get
			Set
				m_BATCHROWID = Value
			End Set
		End Property
		Private m_BATCHROWID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' The soft-credit flags are nullable Booleans, and each has a separate Decimal match
		''' factor. This class does not check that a factor is supplied only when its flag is True.
		''' </summary>
		Public Property PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set
				m_PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		''' <summary>
		''' Declared as a plain Decimal rather than Nullable(Of Decimal), so a bound expression
		''' cannot produce "no value". Whatever Decimal it yields, including 0, overwrites fd. When
		''' unbound, fd keeps its existing value. For example, binding the literal 0.5 stores 0.5,
		''' and binding nothing leaves the loaded factor.
		''' </summary>
		Public Property PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
			Get
				Return m_PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
			End Get
			Set
				m_PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
		
		Public Property PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set
				m_PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		''' <summary>
		''' The reciprocal match factor follows the same plain-Decimal rule. The four Decimal
		''' properties in this class are the only ones whose bound value can never be Nothing.
		''' </summary>
		Public Property PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
			Get
				Return m_PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR
			End Get
			Set
				m_PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
		
		''' <summary>
		''' Recognition type codes for the business relationship come as a primary/reciprocal pair
		''' of nullable Guids, set independently. The spouse pair at the end of the class mirrors
		''' them.
		''' </summary>
		Public Property PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID
			End Get
			Set
				m_PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID
			End Get
			Set
				m_PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' Email start dates for the main record, the spouse and the business are plain nullable
		''' Dates, declared apart from their email type and address arguments. Being declared
		''' together here, they are also assigned together late in the sequence.
		''' </summary>
		Public Property EMAILADDRESS_STARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
			Get
				Return m_EMAILADDRESS_STARTDATE
			End Get
			Set
				m_EMAILADDRESS_STARTDATE = Value
			End Set
		End Property
		Private m_EMAILADDRESS_STARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
		
		Public Property SPOUSE_EMAILADDRESS_STARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
			Get
				Return m_SPOUSE_EMAILADDRESS_STARTDATE
			End Get
			Set
				m_SPOUSE_EMAILADDRESS_STARTDATE = Value
			End Set
		End Property
		Private m_SPOUSE_EMAILADDRESS_STARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
		
		Public Property PRIMARYBUSINESS_EMAILADDRESS_STARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
			Get
				Return m_PRIMARYBUSINESS_EMAILADDRESS_STARTDATE
			End Get
			Set
				m_PRIMARYBUSINESS_EMAILADDRESS_STARTDATE = Value
			End Set
		End Property
		Private m_PRIMARYBUSINESS_EMAILADDRESS_STARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
		
		''' <summary>
		''' The address historical start date is a nullable Date, separate from the MonthDay
		''' ADDRESS_STARTDATE. The two are not derived from each other here.
		''' </summary>
		Public Property ADDRESS_HISTORICALSTARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
			Get
				Return m_ADDRESS_HISTORICALSTARTDATE
			End Get
			Set
				m_ADDRESS_HISTORICALSTARTDATE = Value
			End Set
		End Property
		Private m_ADDRESS_HISTORICALSTARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
		
		''' <summary>
		''' The spouse soft-credit and recognition members repeat the business ones: nullable
		''' Boolean flags, plain Decimal match factors and nullable Guid recognition codes. They are
		''' copied in the same guarded way.
		''' </summary>
		Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set
				m_SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Value
			End Set
		End Property
		Private m_SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		''' <summary>
		''' Another plain Decimal, so when bound it always writes a numeric value onto fd; an
		''' expression cannot leave the spouse match factor as Nothing.
		''' </summary>
		Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
			Get
				Return m_SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR
			End Get
			Set
				m_SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = Value
			End Set
		End Property
		Private m_SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
		
		Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
			Get
				Return m_SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set
				m_SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Value
			End Set
		End Property
		Private m_SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		
		Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
			Get
				Return m_SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR
			End Get
			Set
				m_SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = Value
			End Set
		End Property
		Private m_SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
		
		Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_SPOUSE_PRIMARYRECOGNITIONTYPECODEID
			End Get
			Set
				m_SPOUSE_PRIMARYRECOGNITIONTYPECODEID = Value
			End Set
		End Property
		Private m_SPOUSE_PRIMARYRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
			Get
				Return m_SPOUSE_RECIPROCALRECOGNITIONTYPECODEID
			End Get
			Set
				m_SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = Value
			End Set
		End Property
		Private m_SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		
#End Region
		
		#Region "Overrides"
		''' <summary>
		''' Overrides the AddForm hook that receives a CodeActivityContext and the form-data object
		''' fd, and overlays argument values onto fd in place. It walks all 155 arguments in
		''' declaration order and evaluates Get(context) only for those with an expression. Skipped
		''' arguments leave fd's members untouched. Nothing is returned and no value is validated or
		''' converted along the way.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data)
			' The Expression check separates an unbound argument from a bound one. An argument
			' built from a constant still carries an expression that wraps the constant, so it
			' counts as bound. For example, with only BATCHNUMBER and KEYNAME bound, exactly two
			' members of fd are written and the other 153 keep their values.
			If Me.BATCHNUMBER.Expression IsNot Nothing Then
				' Get(context) evaluates the bound expression in the running activity's context.
				' If that evaluation throws, the exception leaves this method at once and every
				' later assignment is skipped, so fd may be only partly filled.
				fd.BATCHNUMBER = Me.BATCHNUMBER.Get(context)
			End If
			If Me.ISORGANIZATION.Expression IsNot Nothing Then
				' The value keeps the data class's nested type, so no cast is needed. A mismatch
				' between this property's type and fd.ISORGANIZATION would be a compile error, not
				' a runtime one.
				fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
			End If
			If Me.KEYNAME.Expression IsNot Nothing Then
				fd.KEYNAME = Me.KEYNAME.Get(context)
			End If
			If Me.FIRSTNAME.Expression IsNot Nothing Then
				fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
			End If
			If Me.MIDDLENAME.Expression IsNot Nothing Then
				fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
			End If
			If Me.MAIDENNAME.Expression IsNot Nothing Then
				fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
			End If
			If Me.NICKNAME.Expression IsNot Nothing Then
				fd.NICKNAME = Me.NICKNAME.Get(context)
			End If
			If Me.TITLECODEID.Expression IsNot Nothing Then
				' For a Nullable(Of Guid), an expression returning Nothing assigns an empty
				' Nullable. So binding clears fd.TITLECODEID, which is the opposite of leaving the
				' argument unbound.
				fd.TITLECODEID = Me.TITLECODEID.Get(context)
			End If
			If Me.SUFFIXCODEID.Expression IsNot Nothing Then
				fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
			End If
			If Me.BIRTHDATE.Expression IsNot Nothing Then
				' The FuzzyDate is assigned as returned. No defaulting to today or to any other
				' date happens here when the expression yields an empty value.
				fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
			End If
			If Me.GENDERCODE.Expression IsNot Nothing Then
				fd.GENDERCODE = Me.GENDERCODE.Get(context)
			End If
			If Me.WEBADDRESS.Expression IsNot Nothing Then
				fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
			End If
			If Me.INDUSTRYCODEID.Expression IsNot Nothing Then
				fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
			End If
			If Me.PARENTCORPID.Expression IsNot Nothing Then
				fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
			End If
			If Me.NUMEMPLOYEES.Expression IsNot Nothing Then
				fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
			End If
			If Me.NUMSUBSIDIARIES.Expression IsNot Nothing Then
				fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
			End If
			If Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
			End If
			If Me.ADDRESS_COUNTRYID.Expression IsNot Nothing Then
				fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
			End If
			If Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
			End If
			If Me.ADDRESS_CITY.Expression IsNot Nothing Then
				fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
			End If
			If Me.ADDRESS_STATEID.Expression IsNot Nothing Then
				fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
			End If
			If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then
				fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
			End If
			If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
				fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
			End If
			If Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
			End If
			If Me.ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then
				fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
			End If
			If Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
			End If
			If Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_STATEHOUSEDISTRICTCODEID = Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
			End If
			If Me.ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_STATESENATEDISTRICTCODEID = Me.ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
			End If
			If Me.ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_LOCALPRECINCTCODEID = Me.ADDRESS_LOCALPRECINCTCODEID.Get(context)
			End If
			If Me.ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then
				fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
			End If
			If Me.ADDRESS_REGIONCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_REGIONCODEID = Me.ADDRESS_REGIONCODEID.Get(context)
			End If
			If Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
				fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
			End If
			If Me.ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then
				fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
			End If
			If Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then
				fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
			End If
			If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
				fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			If Me.CUSTOMIDENTIFIER.Expression IsNot Nothing Then
				fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
			End If
			If Me.VALIDATEONLY.Expression IsNot Nothing Then
				' VALIDATEONLY is assigned at this position like any other member. No other block
				' in this method reads it, so its value cannot stop later assignments from
				' running.
				fd.VALIDATEONLY = Me.VALIDATEONLY.Get(context)
			End If
			If Me.ADDRESS_CART.Expression IsNot Nothing Then
				fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
			End If
			If Me.ADDRESS_DPC.Expression IsNot Nothing Then
				fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
			End If
			If Me.ADDRESS_LOT.Expression IsNot Nothing Then
				fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
			End If
			If Me.ADDRESS_STARTDATE.Expression IsNot Nothing Then
				fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
			End If
			If Me.ADDRESS_ENDDATE.Expression IsNot Nothing Then
				fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
			End If
			If Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
			End If
			If Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
				fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
			End If
			If Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
			End If
			If Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
				fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
			End If
			If Me.ISDECEASED.Expression IsNot Nothing Then
				' ISDECEASED and DECEASEDDATE are assigned in two separate guarded blocks. Binding
				' only the date sets it without touching the flag, and the reverse is also true.
				fd.ISDECEASED = Me.ISDECEASED.Get(context)
			End If
			If Me.DECEASEDDATE.Expression IsNot Nothing Then
				fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
			End If
			If Me.SPOUSEID.Expression IsNot Nothing Then
				' SPOUSEID is copied before the spouse name members. Each spouse block below
				' stands alone, so any mix of them reaches fd.
				fd.SPOUSEID = Me.SPOUSEID.Get(context)
			End If
			If Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
			End If
			If Me.SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
			End If
			If Me.SPOUSE_KEYNAME.Expression IsNot Nothing Then
				fd.SPOUSE_KEYNAME = Me.SPOUSE_KEYNAME.Get(context)
			End If
			If Me.SPOUSE_FIRSTNAME.Expression IsNot Nothing Then
				fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
			End If
			If Me.SPOUSE_MIDDLENAME.Expression IsNot Nothing Then
				fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
			End If
			If Me.SPOUSE_MAIDENNAME.Expression IsNot Nothing Then
				fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
			End If
			If Me.SPOUSE_NICKNAME.Expression IsNot Nothing Then
				fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
			End If
			If Me.SPOUSE_TITLECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
			End If
			If Me.SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then
				fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
			End If
			If Me.SPOUSE_GENDERCODE.Expression IsNot Nothing Then
				fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
			End If
			If Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing Then
				fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
			End If
			If Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
				fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			If Me.SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then
				fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
			End If
			If Me.SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then
				fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
			End If
			If Me.SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then
				fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
			End If
			If Me.PRIMARYBUSINESSID.Expression IsNot Nothing Then
				' The business identifier is copied on its own guard, ahead of the business name
				' and contact members. No block here clears those members when an identifier is
				' supplied.
				fd.PRIMARYBUSINESSID = Me.PRIMARYBUSINESSID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
			End If
			If Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
			End If
			If Me.PRIMARYBUSINESS_PHONE_COUNTRYID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_PHONE_COUNTRYID = Me.PRIMARYBUSINESS_PHONE_COUNTRYID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			If Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
			End If
			If Me.PRIMARYBUSINESS_ADDRESS_CITY.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_CITY = Me.PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
			End If
			If Me.PRIMARYBUSINESS_ADDRESS_STATEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_STATEID = Me.PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
			End If
			If Me.PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
			End If
			If Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
			End If
			If Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
			End If
			If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
			End If
			If Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
			End If
			If Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
			End If
			If Me.PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
			End If
			If Me.PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
			End If
			If Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then
				fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
			End If
			If Me.GROUPTYPEID.Expression IsNot Nothing Then
				' The GROUP blocks come between the two runs of EDUCATIONALHISTORY_ blocks,
				' matching the property declarations. Reordering the properties does not reorder
				' these blocks; the two lists must be kept aligned by hand.
				fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
			End If
			If Me.GROUPSTARTDATE.Expression IsNot Nothing Then
				fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
			End If
			If Me.GROUPDESCRIPTION.Expression IsNot Nothing Then
				fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_COMMENT = Me.EDUCATIONALHISTORY_COMMENT.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_DATEGRADUATED = Me.EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_DATELEFT = Me.EDUCATIONALHISTORY_DATELEFT.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_LEVELCODEID = Me.EDUCATIONALHISTORY_LEVELCODEID.Get(context)
			End If
			If Me.EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_REASONCODEID = Me.EDUCATIONALHISTORY_REASONCODEID.Get(context)
			End If
			If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
			End If
			If Me.ISPRIMARYORGANIZATION.Expression IsNot Nothing Then
				fd.ISPRIMARYORGANIZATION = Me.ISPRIMARYORGANIZATION.Get(context)
			End If
			If Me.CONSTITUENT_SITEID.Expression IsNot Nothing Then
				fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
			End If
			If Me.PRIMARYMEMBER_COPYCONTACTINFO.Expression IsNot Nothing Then
				fd.PRIMARYMEMBER_COPYCONTACTINFO = Me.PRIMARYMEMBER_COPYCONTACTINFO.Get(context)
			End If
			If Me.PRIMARYBUSINESS_JOBTITLE.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_JOBTITLE = Me.PRIMARYBUSINESS_JOBTITLE.Get(context)
			End If
			If Me.PRIMARYBUSINESS_JOBCATEGORYCODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_JOBCATEGORYCODEID = Me.PRIMARYBUSINESS_JOBCATEGORYCODEID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_CAREERLEVELCODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_CAREERLEVELCODEID = Me.PRIMARYBUSINESS_CAREERLEVELCODEID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID = Me.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID.Get(context)
			End If
			If Me.TITLE2CODEID.Expression IsNot Nothing Then
				fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
			End If
			If Me.SUFFIX2CODEID.Expression IsNot Nothing Then
				fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
			End If
			If Me.SPOUSE_TITLE2CODEID.Expression IsNot Nothing Then
				fd.SPOUSE_TITLE2CODEID = Me.SPOUSE_TITLE2CODEID.Get(context)
			End If
			If Me.SPOUSE_SUFFIX2CODEID.Expression IsNot Nothing Then
				fd.SPOUSE_SUFFIX2CODEID = Me.SPOUSE_SUFFIX2CODEID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_JOBDIVISION.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_JOBDIVISION = Me.PRIMARYBUSINESS_JOBDIVISION.Get(context)
			End If
			If Me.PRIMARYBUSINESS_JOBDEPARTMENT.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_JOBDEPARTMENT = Me.PRIMARYBUSINESS_JOBDEPARTMENT.Get(context)
			End If
			If Me.PRIMARYBUSINESS_JOBSCHEDULECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_JOBSCHEDULECODEID = Me.PRIMARYBUSINESS_JOBSCHEDULECODEID.Get(context)
			End If
			If Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
				' The SIMPLELIST codes are written after, and independently of, the plain
				' relationship codes copied earlier in this method. If both are bound, fd ends up
				' holding both values.
				fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
			End If
			If Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
				fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
			End If
			If Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
			End If
			If Me.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
			End If
			If Me.ETHNICITYCODEID.Expression IsNot Nothing Then
				fd.ETHNICITYCODEID = Me.ETHNICITYCODEID.Get(context)
			End If
			If Me.RELIGIONCODEID.Expression IsNot Nothing Then
				fd.RELIGIONCODEID = Me.RELIGIONCODEID.Get(context)
			End If
			If Me.TARGETCODEID.Expression IsNot Nothing Then
				fd.TARGETCODEID = Me.TARGETCODEID.Get(context)
			End If
			If Me.INCOMECODEID.Expression IsNot Nothing Then
				fd.INCOMECODEID = Me.INCOMECODEID.Get(context)
			End If
			If Me.BIRTHPLACE.Expression IsNot Nothing Then
				fd.BIRTHPLACE = Me.BIRTHPLACE.Get(context)
			End If
			If Me.BATCHROWID.Expression IsNot Nothing Then
				' BATCHROWID is assigned only here, late in the sequence. Code that relies on fd
				' carrying a row identifier needs this argument bound and every earlier expression
				' to evaluate without throwing.
				fd.BATCHROWID = Me.BATCHROWID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If
			If Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
				' A plain Decimal argument. When bound, its value is always assigned and can be 0
				' but never Nothing; when unbound, fd's value stays. For example, an expression
				' yielding 0 replaces a loaded 1.0 with 0.
				fd.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			End If
			If Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If
			If Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			End If
			If Me.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
			End If
			If Me.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			End If
			If Me.EMAILADDRESS_STARTDATE.Expression IsNot Nothing Then
				fd.EMAILADDRESS_STARTDATE = Me.EMAILADDRESS_STARTDATE.Get(context)
			End If
			If Me.SPOUSE_EMAILADDRESS_STARTDATE.Expression IsNot Nothing Then
				fd.SPOUSE_EMAILADDRESS_STARTDATE = Me.SPOUSE_EMAILADDRESS_STARTDATE.Get(context)
			End If
			If Me.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE = Me.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE.Get(context)
			End If
			If Me.ADDRESS_HISTORICALSTARTDATE.Expression IsNot Nothing Then
				fd.ADDRESS_HISTORICALSTARTDATE = Me.ADDRESS_HISTORICALSTARTDATE.Get(context)
			End If
			If Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
				fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If
			If Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
				' Same Decimal rule as the business match factors: when bound, the result is
				' assigned as is, with no range check, so negative or over-large factors reach fd.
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
				' The last assignment in the sequence. fd is fully updated only when control
				' reaches the end of this method without any expression throwing.
				fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			End If
		End Sub
		
		''' <summary>
		''' Gets the form-data object by calling the static LoadData of the web API client form
		''' class with the provider only. The context and contextRecordId parameters are part of the
		''' override signature, but neither is used. Whatever LoadData returns, or any exception it
		''' raises, goes straight back to the caller with no check in between.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3Data
			' The call targets the type in the WebApiClient namespace that has the same class name
			' as this activity, not this class. The Global-qualified path is what keeps the two
			' apart.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm3.LoadData(provider)
		End Function
		
		''' <summary>
		''' The four CatalogSpec overrides return fixed literals. The name is returned unchanged on
		''' every read and is not computed from the class or from any loaded data.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Batch Row Commit Add Form 3"
			End Get
		End Property
		
		''' <summary>
		''' A fixed description string, independent of which arguments are bound or what the form
		''' data holds.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Adds a constituent record to the system from a given batch."
			End Get
		End Property
		
		''' <summary>
		''' The record type is a fixed literal and does not vary with ISORGANIZATION or any other
		''' argument.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
		
		''' <summary>
		''' Returns an empty string as the context record type. ExecuteDataFormLoad receives a
		''' contextRecordId but does not forward it to LoadData, so the value a caller supplies has
		''' no effect on the loaded data.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
		#End Region
		
	End Class
End Namespace
