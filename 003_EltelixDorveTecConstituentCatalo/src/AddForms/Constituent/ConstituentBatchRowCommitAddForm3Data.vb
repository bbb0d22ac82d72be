' Holds the field values of one constituent batch row for an add form, as private backing fields,
' public array fields for repeating sections, and three constructors. Each field starts from the
' default written beside it, or from the language default when none is written. The parameterless
' constructor keeps those defaults. The other two constructors pass a DataFormItem to SetValues.
' The Friend constructor takes the item from a load reply, and only when both the reply and its
' DataFormItem exist; otherwise the object keeps its starting values.
#Region "Imports"

Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.Constituent
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Partial Public NotInheritable Class ConstituentBatchRowCommitAddForm3Data
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		#Region "Private DataMembers"
		
		''' <summary>
		''' Reference-typed fields and Nullable fields without an initializer start as Nothing, so a
		''' reader must allow for Nothing on any field not listed with a default here.
		''' </summary>
		Private _BATCHNUMBER As String
		''' <summary>
		''' There is no initializer here, so this enum field starts at the enum's zero value instead
		''' of at a named member such as the Unknown used by the gender fields below.
		''' </summary>
		Private _ISORGANIZATION As ConstituentBatchRowCommitAddForm3Data.ISORGANIZATIONVALUES
		Private _KEYNAME As String
		Private _FIRSTNAME As String
		Private _MIDDLENAME As String
		Private _MAIDENNAME As String
		Private _NICKNAME As String
		Private _TITLECODEID As System.Nullable(Of System.Guid)
		Private _SUFFIXCODEID As System.Nullable(Of System.Guid)
		''' <summary>
		''' CType from a string literal compiles only because FuzzyDate defines a conversion from
		''' String. Every FuzzyDate field in this class starts from the same literal.
		''' </summary>
		Private _BIRTHDATE As FuzzyDate = CType("00000000",FuzzyDate)
		''' <summary>
		''' The gender enum is set to its Unknown member explicitly, so its starting value does not
		''' depend on which member the enum gives the zero value.
		''' </summary>
		Private _GENDERCODE As ConstituentBatchRowCommitAddForm3Data.GENDERCODEVALUES = ConstituentBatchRowCommitAddForm3Data.GENDERCODEVALUES.Unknown
		Private _WEBADDRESS As String
		Private _INDUSTRYCODEID As System.Nullable(Of System.Guid)
		Private _PARENTCORPID As System.Nullable(Of System.Guid)
		''' <summary>
		''' This count starts as 0 with HasValue True, not as Nothing. Code that tests HasValue to
		''' see whether a count was entered will therefore always find one. The same holds for the
		''' other Integer fields given a 0 default.
		''' </summary>
		Private _NUMEMPLOYEES As System.Nullable(Of Integer) = CType(0,System.Nullable(Of Integer))
		Private _NUMSUBSIDIARIES As System.Nullable(Of Integer) = CType(0,System.Nullable(Of Integer))
		Private _ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_COUNTRYID As System.Nullable(Of System.Guid)
		Private _ADDRESS_ADDRESSBLOCK As String
		Private _ADDRESS_CITY As String
		Private _ADDRESS_STATEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_POSTCODE As String
		''' <summary>
		''' Flags like this one start as False with HasValue True. Only the Nullable Boolean fields
		''' declared without an initializer start as Nothing.
		''' </summary>
		Private _ADDRESS_DONOTMAIL As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
		Private _ADDRESS_COUNTYCODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_OMITFROMVALIDATION As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
		Private _ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_STATEHOUSEDISTRICTCODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_STATESENATEDISTRICTCODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_LOCALPRECINCTCODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_INFOSOURCECODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_REGIONCODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)
		Private _ADDRESS_VALIDATIONMESSAGE As String
		Private _ADDRESS_CERTIFICATIONDATA As System.Nullable(Of Integer) = CType(0,System.Nullable(Of Integer))
		''' <summary>
		''' This array is declared without a size, so it is Nothing until a whole array is assigned.
		''' Indexing or looping over it before then raises NullReferenceException. The same holds
		''' for every public DATAITEM array field in this class.
		''' </summary>
		Public PHONES() As ConstituentBatchRowCommitAddForm3Data.PHONES_DATAITEM
		Private _EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Private _EMAILADDRESS_EMAILADDRESS As String
		Private _CUSTOMIDENTIFIER As String
		Private _VALIDATEONLY As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
		Private _ADDRESS_CART As String
		Private _ADDRESS_DPC As String
		Private _ADDRESS_LOT As String
		''' <summary>
		''' The MonthDay start and end fields rely on a String conversion defined on MonthDay, just
		''' as the FuzzyDate fields do, and both start from the same literal.
		''' </summary>
		Private _ADDRESS_STARTDATE As MonthDay = CType("0000",MonthDay)
		Private _ADDRESS_ENDDATE As MonthDay = CType("0000",MonthDay)
		Private _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As System.Nullable(Of System.Guid)
		Private _PRIMARYSALUTATION_NAMEFORMATTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As System.Nullable(Of System.Guid)
		Private _ISDECEASED As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
		Private _DECEASEDDATE As FuzzyDate = CType("00000000",FuzzyDate)
		Private _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALHISTORY_ISPRIMARYRECORD As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
		Private _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As ConstituentBatchRowCommitAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES = ConstituentBatchRowCommitAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
		''' <summary>
		''' This field is initialized from the string "0", not the number 0. The CType converts it
		''' at run time: "0" is parsed to Integer 0 and wrapped, so HasValue is True and Value is 0.
		''' A literal that does not parse would throw when the object is constructed.
		''' </summary>
		Private _EDUCATIONALHISTORY_CLASSOF As System.Nullable(Of Integer) = CType("0",System.Nullable(Of Integer))
		Private _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALHISTORY_STARTDATE As FuzzyDate = CType("00000000",FuzzyDate)
		Private _SPOUSEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_KEYNAME As String
		Private _SPOUSE_FIRSTNAME As String
		Private _SPOUSE_MIDDLENAME As String
		Private _SPOUSE_MAIDENNAME As String
		Private _SPOUSE_NICKNAME As String
		Private _SPOUSE_TITLECODEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_SUFFIXCODEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_GENDERCODE As ConstituentBatchRowCommitAddForm3Data.SPOUSE_GENDERCODEVALUES = ConstituentBatchRowCommitAddForm3Data.SPOUSE_GENDERCODEVALUES.Unknown
		Private _SPOUSE_BIRTHDATE As FuzzyDate = CType("00000000",FuzzyDate)
		Private _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_EMAILADDRESS_EMAILADDRESS As String
		''' <summary>
		''' The three spouse copy flags are the only Boolean fields here that start as True. Unless
		''' a value overwrites them, the address, phone number and email copy options stay on for
		''' the spouse.
		''' </summary>
		Private _SPOUSE_COPY_ADDRESS As System.Nullable(Of Boolean) = CType(true,System.Nullable(Of Boolean))
		Private _SPOUSE_COPY_PHONENUMBER As System.Nullable(Of Boolean) = CType(true,System.Nullable(Of Boolean))
		Private _SPOUSE_COPY_EMAILADDRESS As System.Nullable(Of Boolean) = CType(true,System.Nullable(Of Boolean))
		Private _PRIMARYBUSINESSID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_KEYNAME As String
		Private _PRIMARYBUSINESS_PHONE_PHONETYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_PHONE_NUMBER As String
		Private _PRIMARYBUSINESS_PHONE_COUNTRYID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As String
		Private _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_ADDRESS_COUNTRYID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As String
		Private _PRIMARYBUSINESS_ADDRESS_CITY As String
		Private _PRIMARYBUSINESS_ADDRESS_STATEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_ADDRESS_POSTCODE As String
		Private _PRIMARYBUSINESS_ADDRESS_CART As String
		Private _PRIMARYBUSINESS_ADDRESS_DPC As String
		Private _PRIMARYBUSINESS_ADDRESS_LOT As String
		Private _PRIMARYBUSINESS_ADDRESS_DONOTMAIL As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
		Private _PRIMARYBUSINESS_INDUSTRYCODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_NUMEMPLOYEES As System.Nullable(Of Integer) = CType(0,System.Nullable(Of Integer))
		Private _PRIMARYBUSINESS_NUMSUBSIDIARIES As System.Nullable(Of Integer) = CType(0,System.Nullable(Of Integer))
		Private _PRIMARYBUSINESS_WEBADDRESS As String
		Private _PRIMARYBUSINESS_PARENTCORPID As System.Nullable(Of System.Guid)
		Public CONSTITUENCY() As ConstituentBatchRowCommitAddForm3Data.CONSTITUENCY_DATAITEM
		Public INTEREST() As ConstituentBatchRowCommitAddForm3Data.INTEREST_DATAITEM
		Private _CONSTIT_SECURITY_ATTRIBUTEID As System.Nullable(Of System.Guid)
		Private _GROUPTYPEID As System.Nullable(Of System.Guid)
		Private _GROUPSTARTDATE As System.Nullable(Of Date)
		Private _GROUPDESCRIPTION As String
		Public GROUPMEMBERS() As ConstituentBatchRowCommitAddForm3Data.GROUPMEMBERS_DATAITEM
		Private _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As System.Nullable(Of System.Guid)
		''' <summary>
		''' This field uses the same string-to-Nullable(Of Integer) conversion as the class-of year,
		''' so it also starts as 0 and not as Nothing.
		''' </summary>
		Private _EDUCATIONALHISTORY_PREFERREDCLASSYEAR As System.Nullable(Of Integer) = CType("0",System.Nullable(Of Integer))
		Private _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As FuzzyDate = CType("00000000",FuzzyDate)
		Private _EDUCATIONALHISTORY_COMMENT As String
		Public AFFILIATEDADDITIONALINFORMATION() As ConstituentBatchRowCommitAddForm3Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM
		Public UNAFFILIATEDADDITIONALINFORMATION() As ConstituentBatchRowCommitAddForm3Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
		Public EDUCATIONALINVOLVEMENT() As ConstituentBatchRowCommitAddForm3Data.EDUCATIONALINVOLVEMENT_DATAITEM
		Private _EDUCATIONALHISTORY_DATEGRADUATED As FuzzyDate = CType("00000000",FuzzyDate)
		Private _EDUCATIONALHISTORY_DATELEFT As FuzzyDate = CType("00000000",FuzzyDate)
		Private _EDUCATIONALHISTORY_LEVELCODEID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALHISTORY_REASONCODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
		Public ALTERNATELOOKUPIDS() As ConstituentBatchRowCommitAddForm3Data.ALTERNATELOOKUPIDS_DATAITEM
		''' <summary>
		''' This field and the next have no initializer, unlike the other Nullable Boolean flags, so
		''' they start as Nothing with HasValue False.
		''' </summary>
		Private _PRIMARYBUSINESS_ISPRIMARYORGANIZATION As System.Nullable(Of Boolean)
		Private _ISPRIMARYORGANIZATION As System.Nullable(Of Boolean)
		Private _CONSTITUENT_SITEID As System.Nullable(Of System.Guid)
		Public TAXDECLARATIONS() As ConstituentBatchRowCommitAddForm3Data.TAXDECLARATIONS_DATAITEM
		Private _PRIMARYMEMBER_COPYCONTACTINFO As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
		Private _PRIMARYBUSINESS_JOBTITLE As String
		Private _PRIMARYBUSINESS_JOBCATEGORYCODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_CAREERLEVELCODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID As System.Nullable(Of System.Guid)
		Private _TITLE2CODEID As System.Nullable(Of System.Guid)
		Private _SUFFIX2CODEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_TITLE2CODEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_SUFFIX2CODEID As System.Nullable(Of System.Guid)
		Public SOLICITCODES() As ConstituentBatchRowCommitAddForm3Data.SOLICITCODES_DATAITEM
		Private _PRIMARYBUSINESS_JOBDIVISION As String
		Private _PRIMARYBUSINESS_JOBDEPARTMENT As String
		Private _PRIMARYBUSINESS_JOBSCHEDULECODEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)
		Private _SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)
		Private _ETHNICITYCODEID As System.Nullable(Of System.Guid)
		Private _RELIGIONCODEID As System.Nullable(Of System.Guid)
		Private _TARGETCODEID As System.Nullable(Of System.Guid)
		Private _INCOMECODEID As System.Nullable(Of System.Guid)
		Private _BIRTHPLACE As String
		''' <summary>
		''' The batch row identifier has no default, so it stays Nothing unless a value is assigned.
		''' </summary>
		Private _BATCHROWID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
		''' <summary>
		''' The match factors are plain Decimal, not Nullable, so they can never be Nothing. Each
		''' starts at 100 and holds whatever value is assigned afterwards.
		''' </summary>
		Private _PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As Decimal = CType(100,Decimal)
		Private _PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
		Private _PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = CType(100,Decimal)
		Private _PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
		Private _EMAILADDRESS_STARTDATE As System.Nullable(Of Date)
		Private _SPOUSE_EMAILADDRESS_STARTDATE As System.Nullable(Of Date)
		Private _PRIMARYBUSINESS_EMAILADDRESS_STARTDATE As System.Nullable(Of Date)
		Private _ADDRESS_HISTORICALSTARTDATE As System.Nullable(Of Date)
		''' <summary>
		''' These spouse soft-credit fields mirror the primary business ones. The exists flags start
		''' as False and the match factors start at 100.
		''' </summary>
		Private _SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
		Private _SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As Decimal = CType(100,Decimal)
		Private _SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
		Private _SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = CType(100,Decimal)
		Private _SPOUSE_PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
		
		#End Region
		
		#Region "Constructors"
		
		''' <summary>
		''' Builds an empty row. Every field keeps its starting value and every public array stays
		''' Nothing.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Used when a load reply is at hand. Values are copied only when the reply carries a
		''' DataFormItem, so a reply without one yields the same object as the parameterless
		''' constructor.
		''' </summary>
		Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New
			' Comparing Is Nothing to False is the same as Not (reply Is Nothing). The reply is
			' checked first, before its DataFormItem is read, so a Nothing reply never causes a
			' member access on Nothing.
			If ((reply Is Nothing)  _
						= false) Then
				If ((reply.DataFormItem Is Nothing)  _
							= false) Then
					' SetValues runs after MyBase.New, so it works on an object whose field
					' initializers have already run. It receives the item from the reply directly.
					Me.SetValues(reply.DataFormItem)
				End If
			End If
		End Sub
		
		''' <summary>
		''' Builds the row straight from a DataFormItem. Unlike the Friend constructor, it does not
		''' check dfi for Nothing before passing it on.
		''' </summary>
		Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New
			' The item goes to SetValues as given. What happens when dfi is Nothing depends on
			' SetValues, not on this constructor.
			Me.SetValues(dfi)
		End Sub
		
		#End Region
		
	End Class
	
End Namespace
