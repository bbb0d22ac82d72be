Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Constituent
    Partial Public NotInheritable Class ConstituentBatchRowCommitAddForm3Data
        Inherits AddFormData
        ''' <summary>
        ''' Builds the form data from a data form item given as XML. In Visual Basic the field
        ''' initializers in this class run after MyBase.New returns and before the next statement.
        ''' Anything SetValuesFromDataFormItem assigns therefore replaces the declared defaults, and
        ''' a default survives only for a property that call leaves untouched.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            ' The XML text is passed on as given; this constructor does not check it for Nothing
            ' or empty content before the call.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Every property in this class is a plain pass-through to its backing field. The setter
        ''' stores the value with no trimming, length check or change notice, and the getter returns
        ''' it exactly as stored.
        ''' </summary>
        Public Property BATCHNUMBER() As String
            Get
                Return _BATCHNUMBER
            End Get
            Set(ByVal value As String)
                _BATCHNUMBER = value
            End Set
        End Property

        ''' <summary>
        ''' Enum-typed, so the property has no Nothing state and always holds some
        ''' ISORGANIZATIONVALUES. A number converted to the enum is stored even when it matches no
        ''' named member, because the setter does not check.
        ''' </summary>
        Public Property ISORGANIZATION() As ISORGANIZATIONVALUES
            Get
                Return _ISORGANIZATION
            End Get
            Set(ByVal value As ISORGANIZATIONVALUES)
                _ISORGANIZATION = value
            End Set
        End Property

        ''' <summary>
        ''' For the name strings, Nothing and an empty string are different values. The class keeps
        ''' whichever one was assigned and leaves any choice between them to the code that reads it.
        ''' </summary>
        Public Property KEYNAME() As String
            Get
                Return _KEYNAME
            End Get
            Set(ByVal value As String)
                _KEYNAME = value
            End Set
        End Property

        Public Property FIRSTNAME() As String
            Get
                Return _FIRSTNAME
            End Get
            Set(ByVal value As String)
                _FIRSTNAME = value
            End Set
        End Property

        Public Property MIDDLENAME() As String
            Get
                Return _MIDDLENAME
            End Get
            Set(ByVal value As String)
                _MIDDLENAME = value
            End Set
        End Property

        Public Property MAIDENNAME() As String
            Get
                Return _MAIDENNAME
            End Get
            Set(ByVal value As String)
                _MAIDENNAME = value
            End Set
        End Property

        ''' <summary>
        ''' NICKNAME is stored apart from FIRSTNAME and KEYNAME. Setting one never fills or clears
        ''' another.
        ''' </summary>
        Public Property NICKNAME() As String
            Get
                Return _NICKNAME
            End Get
            Set(ByVal value As String)
                _NICKNAME = value
            End Set
        End Property

        ''' <summary>
        ''' The code-ID properties are Nullable(Of Guid). Nothing means no value, while Guid.Empty
        ''' is a value with HasValue True, so code that tests HasValue treats the two differently.
        ''' </summary>
        Public Property TITLECODEID() As System.Nullable(Of Guid)
            Get
                Return _TITLECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _TITLECODEID = value
            End Set
        End Property

        Public Property SUFFIXCODEID() As System.Nullable(Of Guid)
            Get
                Return _SUFFIXCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _SUFFIXCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The eight-character string goes through FuzzyDate's own conversion from String. Without
        ''' such a conversion this assignment would not compile. The same literal seeds every
        ''' FuzzyDate field here: DECEASEDDATE, SPOUSE_BIRTHDATE and the EDUCATIONALHISTORY start,
        ''' source, graduated and left dates. All of them therefore start alike.
        ''' </summary>
        Public Property BIRTHDATE() As FuzzyDate
            Get
                Return _BIRTHDATE
            End Get
            Set(ByVal value As FuzzyDate)
                ' Stores whatever FuzzyDate it is given, with no check that it comes before
                ' DECEASEDDATE or any other date in this class.
                _BIRTHDATE = value
            End Set
        End Property

        ''' <summary>
        ''' The default is set explicitly to the Unknown member, so an instance whose gender is
        ''' never assigned carries Unknown. Changing this initializer changes what every new row
        ''' starts with.
        ''' </summary>
        Public Property GENDERCODE() As GENDERCODEVALUES
            Get
                Return _GENDERCODE
            End Get
            Set(ByVal value As GENDERCODEVALUES)
                ' Unknown is stored like any other member; assigning it is not treated as clearing
                ' the field.
                _GENDERCODE = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as text with no format check, so a malformed address is stored as given.
        ''' </summary>
        Public Property WEBADDRESS() As String
            Get
                Return _WEBADDRESS
            End Get
            Set(ByVal value As String)
                _WEBADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing in this class ties the organization fields to ISORGANIZATION. They can be set on
        ''' a row whose ISORGANIZATION value says otherwise, and the reverse.
        ''' </summary>
        Public Property INDUSTRYCODEID() As System.Nullable(Of Guid)
            Get
                Return _INDUSTRYCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _INDUSTRYCODEID = value
            End Set
        End Property

        Public Property PARENTCORPID() As System.Nullable(Of Guid)
            Get
                Return _PARENTCORPID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PARENTCORPID = value
            End Set
        End Property

        ''' <summary>
        ''' The default is 0, not Nothing, so HasValue is True from construction. A caller who wants
        ''' this sent with no value must assign Nothing explicitly. NUMSUBSIDIARIES and both
        ''' PRIMARYBUSINESS counts follow the same rule.
        ''' </summary>
        Public Property NUMEMPLOYEES() As System.Nullable(Of Integer)
            Get
                Return _NUMEMPLOYEES
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                ' The setter applies no range, so negative counts are stored as given. Assigning
                ' Nothing clears HasValue.
                _NUMEMPLOYEES = value
            End Set
        End Property

        Public Property NUMSUBSIDIARIES() As System.Nullable(Of Integer)
            Get
                Return _NUMSUBSIDIARIES
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _NUMSUBSIDIARIES = value
            End Set
        End Property

        ''' <summary>
        ''' The ADDRESS_ properties hold one address for the row as separate values. Nothing here
        ''' checks that ADDRESS_STATEID belongs to ADDRESS_COUNTRYID or that ADDRESS_POSTCODE fits
        ''' either one.
        ''' </summary>
        Public Property ADDRESS_ADDRESSTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _ADDRESS_ADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _ADDRESS_ADDRESSTYPECODEID = value
            End Set
        End Property

        Public Property ADDRESS_COUNTRYID() As System.Nullable(Of Guid)
            Get
                Return _ADDRESS_COUNTRYID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _ADDRESS_COUNTRYID = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as a single string, so any line breaks inside it are stored unchanged.
        ''' </summary>
        Public Property ADDRESS_ADDRESSBLOCK() As String
            Get
                Return _ADDRESS_ADDRESSBLOCK
            End Get
            Set(ByVal value As String)
                _ADDRESS_ADDRESSBLOCK = value
            End Set
        End Property

        Public Property ADDRESS_CITY() As String
            Get
                Return _ADDRESS_CITY
            End Get
            Set(ByVal value As String)
                _ADDRESS_CITY = value
            End Set
        End Property

        Public Property ADDRESS_STATEID() As System.Nullable(Of Guid)
            Get
                Return _ADDRESS_STATEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _ADDRESS_STATEID = value
            End Set
        End Property

        Public Property ADDRESS_POSTCODE() As String
            Get
                Return _ADDRESS_POSTCODE
            End Get
            Set(ByVal value As String)
                _ADDRESS_POSTCODE = value
            End Set
        End Property

        ''' <summary>
        ''' The default is False, not Nothing, so HasValue is True from construction.
        ''' ADDRESS_OMITFROMVALIDATION, VALIDATEONLY, ISDECEASED, EDUCATIONALHISTORY_ISPRIMARYRECORD
        ''' and PRIMARYBUSINESS_ADDRESS_DONOTMAIL start the same way.
        ''' </summary>
        Public Property ADDRESS_DONOTMAIL() As System.Nullable(Of Boolean)
            Get
                Return _ADDRESS_DONOTMAIL
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                ' Assigning Nothing clears HasValue, so this flag can be in three states: True,
                ' False or no value.
                _ADDRESS_DONOTMAIL = value
            End Set
        End Property

        Public Property ADDRESS_COUNTYCODEID() As System.Nullable(Of Guid)
            Get
                Return _ADDRESS_COUNTYCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _ADDRESS_COUNTYCODEID = value
            End Set
        End Property

        Public Property ADDRESS_OMITFROMVALIDATION() As System.Nullable(Of Boolean)
            Get
                Return _ADDRESS_OMITFROMVALIDATION
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ADDRESS_OMITFROMVALIDATION = value
            End Set
        End Property

        ''' <summary>
        ''' The district and precinct code IDs are independent values. Setting one does not clear or
        ''' set the others.
        ''' </summary>
        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID() As System.Nullable(Of Guid)
            Get
                Return _ADDRESS_CONGRESSIONALDISTRICTCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _ADDRESS_CONGRESSIONALDISTRICTCODEID = value
            End Set
        End Property

        Public Property ADDRESS_STATEHOUSEDISTRICTCODEID() As System.Nullable(Of Guid)
            Get
                Return _ADDRESS_STATEHOUSEDISTRICTCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _ADDRESS_STATEHOUSEDISTRICTCODEID = value
            End Set
        End Property

        Public Property ADDRESS_STATESENATEDISTRICTCODEID() As System.Nullable(Of Guid)
            Get
                Return _ADDRESS_STATESENATEDISTRICTCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _ADDRESS_STATESENATEDISTRICTCODEID = value
            End Set
        End Property

        Public Property ADDRESS_LOCALPRECINCTCODEID() As System.Nullable(Of Guid)
            Get
                Return _ADDRESS_LOCALPRECINCTCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _ADDRESS_LOCALPRECINCTCODEID = value
            End Set
        End Property

        Public Property ADDRESS_INFOSOURCECODEID() As System.Nullable(Of Guid)
            Get
                Return _ADDRESS_INFOSOURCECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _ADDRESS_INFOSOURCECODEID = value
            End Set
        End Property

        Public Property ADDRESS_REGIONCODEID() As System.Nullable(Of Guid)
            Get
                Return _ADDRESS_REGIONCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _ADDRESS_REGIONCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The DateTime keeps the Kind it was assigned with. The setter does no conversion to local
        ''' or universal time, so the caller decides which one is stored.
        ''' </summary>
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE() As System.Nullable(Of DateTime)
            Get
                Return _ADDRESS_LASTVALIDATIONATTEMPTDATE
            End Get
            Set(ByVal value As System.Nullable(Of DateTime))
                _ADDRESS_LASTVALIDATIONATTEMPTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Stored apart from ADDRESS_LASTVALIDATIONATTEMPTDATE; updating one does not update the
        ''' other.
        ''' </summary>
        Public Property ADDRESS_VALIDATIONMESSAGE() As String
            Get
                Return _ADDRESS_VALIDATIONMESSAGE
            End Get
            Set(ByVal value As String)
                _ADDRESS_VALIDATIONMESSAGE = value
            End Set
        End Property

        ''' <summary>
        ''' The default is 0 with HasValue True, like the numeric counts. Assign Nothing to leave it
        ''' empty.
        ''' </summary>
        Public Property ADDRESS_CERTIFICATIONDATA() As System.Nullable(Of Integer)
            Get
                Return _ADDRESS_CERTIFICATIONDATA
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _ADDRESS_CERTIFICATIONDATA = value
            End Set
        End Property

        ''' <summary>
        ''' The email type code and the address text are separate values. Either can be set without
        ''' the other, and the address gets no format check here.
        ''' </summary>
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property

        Public Property EMAILADDRESS_EMAILADDRESS() As String
            Get
                Return _EMAILADDRESS_EMAILADDRESS
            End Get
            Set(ByVal value As String)
                _EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' Free text, with no uniqueness or format rule applied by this class.
        ''' </summary>
        Public Property CUSTOMIDENTIFIER() As String
            Get
                Return _CUSTOMIDENTIFIER
            End Get
            Set(ByVal value As String)
                _CUSTOMIDENTIFIER = value
            End Set
        End Property

        ''' <summary>
        ''' The default is False with HasValue True, so an instance that never sets this sends False
        ''' rather than no value.
        ''' </summary>
        Public Property VALIDATEONLY() As System.Nullable(Of Boolean)
            Get
                Return _VALIDATEONLY
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                ' The setter only stores the flag; nothing in this class changes its behaviour
                ' based on it.
                _VALIDATEONLY = value
            End Set
        End Property

        ''' <summary>
        ''' The ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT strings are plain text with no length or
        ''' format rule applied here.
        ''' </summary>
        Public Property ADDRESS_CART() As String
            Get
                Return _ADDRESS_CART
            End Get
            Set(ByVal value As String)
                _ADDRESS_CART = value
            End Set
        End Property

        Public Property ADDRESS_DPC() As String
            Get
                Return _ADDRESS_DPC
            End Get
            Set(ByVal value As String)
                _ADDRESS_DPC = value
            End Set
        End Property

        Public Property ADDRESS_LOT() As String
            Get
                Return _ADDRESS_LOT
            End Get
            Set(ByVal value As String)
                _ADDRESS_LOT = value
            End Set
        End Property

        ''' <summary>
        ''' The four-character string goes through MonthDay's conversion from String, where the
        ''' FuzzyDate fields use an eight-character one. The two types are distinct, so a value of
        ''' one cannot be stored in a property of the other without a conversion.
        ''' </summary>
        Public Property ADDRESS_STARTDATE() As MonthDay
            Get
                Return _ADDRESS_STARTDATE
            End Get
            Set(ByVal value As MonthDay)
                _ADDRESS_STARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Start and end are stored separately, and nothing checks that the end comes after the
        ''' start.
        ''' </summary>
        Public Property ADDRESS_ENDDATE() As MonthDay
            Get
                Return _ADDRESS_ENDDATE
            End Get
            Set(ByVal value As MonthDay)
                _ADDRESS_ENDDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Each name format is a pair of a type code ID and a function ID stored in separate
        ''' fields. Setting one side of a pair leaves the other as it was.
        ''' </summary>
        Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = value
            End Set
        End Property

        Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYSALUTATION_NAMEFORMATTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYSALUTATION_NAMEFORMATTYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = value
            End Set
        End Property

        ''' <summary>
        ''' ISDECEASED and DECEASEDDATE are independent fields. This class does not keep them
        ''' consistent: a deceased date can be set while this flag stays False, and the reverse.
        ''' </summary>
        Public Property ISDECEASED() As System.Nullable(Of Boolean)
            Get
                Return _ISDECEASED
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ISDECEASED = value
            End Set
        End Property

        Public Property DECEASEDDATE() As FuzzyDate
            Get
                Return _DECEASEDDATE
            End Get
            Set(ByVal value As FuzzyDate)
                _DECEASEDDATE = value
            End Set
        End Property

        ''' <summary>
        ''' The EDUCATIONALHISTORY_ properties describe one education record on the row. None of
        ''' their setters reads or changes another, so keeping them consistent is left to the
        ''' caller.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID() As System.Nullable(Of Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = value
            End Set
        End Property

        ''' <summary>
        ''' A three-state flag like the other Nullable(Of Boolean) properties; assigning Nothing
        ''' clears HasValue.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD() As System.Nullable(Of Boolean)
            Get
                Return _EDUCATIONALHISTORY_ISPRIMARYRECORD
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _EDUCATIONALHISTORY_ISPRIMARYRECORD = value
            End Set
        End Property

        ''' <summary>
        ''' This starts at the Unknown member of its own enum type, separate from GENDERCODEVALUES
        ''' and SPOUSE_GENDERCODEVALUES.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE() As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
            Get
                Return _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
            End Get
            Set(ByVal value As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
                _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = value
            End Set
        End Property

        ''' <summary>
        ''' CType parses the string "0" at run time each time an instance is built and yields a
        ''' Nullable(Of Integer) holding 0, so HasValue is True from the start, the same as
        ''' NUMEMPLOYEES gets from its plain literal 0. The parse runs during construction, after
        ''' MyBase.New and before the constructor body. A non-numeric string here would throw
        ''' InvalidCastException there and no instance would be created.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_CLASSOF() As System.Nullable(Of Integer)
            Get
                Return _EDUCATIONALHISTORY_CLASSOF
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                ' Any Integer is accepted, so the class year gets no range check. Assigning
                ' Nothing clears HasValue.
                _EDUCATIONALHISTORY_CLASSOF = value
            End Set
        End Property

        Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID() As System.Nullable(Of Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Stored independently of EDUCATIONALHISTORY_DATEGRADUATED and
        ''' EDUCATIONALHISTORY_DATELEFT, with no ordering check among the three.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_STARTDATE() As FuzzyDate
            Get
                Return _EDUCATIONALHISTORY_STARTDATE
            End Get
            Set(ByVal value As FuzzyDate)
                _EDUCATIONALHISTORY_STARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' SPOUSEID and the SPOUSE_ name fields are set independently. Giving an ID does not clear
        ''' the names, and giving names does not clear the ID.
        ''' </summary>
        Public Property SPOUSEID() As System.Nullable(Of Guid)
            Get
                Return _SPOUSEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _SPOUSEID = value
            End Set
        End Property

        ''' <summary>
        ''' The relationship type and its reciprocal are two separate code IDs. Setting one does not
        ''' derive or check the other.
        ''' </summary>
        Public Property SPOUSE_RELATIONSHIPTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _SPOUSE_RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _SPOUSE_RELATIONSHIPTYPECODEID = value
            End Set
        End Property

        Public Property SPOUSE_RECIPROCALTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _SPOUSE_RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _SPOUSE_RECIPROCALTYPECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The SPOUSE_ name strings follow the same rules as the row's own name fields. They share
        ''' no storage with those fields, so copying between them is up to the caller.
        ''' </summary>
        Public Property SPOUSE_KEYNAME() As String
            Get
                Return _SPOUSE_KEYNAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_KEYNAME = value
            End Set
        End Property

        Public Property SPOUSE_FIRSTNAME() As String
            Get
                Return _SPOUSE_FIRSTNAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_FIRSTNAME = value
            End Set
        End Property

        Public Property SPOUSE_MIDDLENAME() As String
            Get
                Return _SPOUSE_MIDDLENAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_MIDDLENAME = value
            End Set
        End Property

        Public Property SPOUSE_MAIDENNAME() As String
            Get
                Return _SPOUSE_MAIDENNAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_MAIDENNAME = value
            End Set
        End Property

        Public Property SPOUSE_NICKNAME() As String
            Get
                Return _SPOUSE_NICKNAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_NICKNAME = value
            End Set
        End Property

        Public Property SPOUSE_TITLECODEID() As System.Nullable(Of Guid)
            Get
                Return _SPOUSE_TITLECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _SPOUSE_TITLECODEID = value
            End Set
        End Property

        Public Property SPOUSE_SUFFIXCODEID() As System.Nullable(Of Guid)
            Get
                Return _SPOUSE_SUFFIXCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _SPOUSE_SUFFIXCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The spouse gender has its own enum type, SPOUSE_GENDERCODEVALUES, separate from
        ''' GENDERCODEVALUES. Copying one into the other therefore needs an explicit conversion
        ''' under Option Strict On, even if the members look the same.
        ''' </summary>
        Public Property SPOUSE_GENDERCODE() As SPOUSE_GENDERCODEVALUES
            Get
                Return _SPOUSE_GENDERCODE
            End Get
            Set(ByVal value As SPOUSE_GENDERCODEVALUES)
                _SPOUSE_GENDERCODE = value
            End Set
        End Property

        ''' <summary>
        ''' The spouse birth date is a separate field from BIRTHDATE, and neither is checked against
        ''' the other.
        ''' </summary>
        Public Property SPOUSE_BIRTHDATE() As FuzzyDate
            Get
                Return _SPOUSE_BIRTHDATE
            End Get
            Set(ByVal value As FuzzyDate)
                _SPOUSE_BIRTHDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Mirrors the row's EMAILADDRESS pair under its own fields; setting one pair never changes
        ''' the other.
        ''' </summary>
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property

        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS() As String
            Get
                Return _SPOUSE_EMAILADDRESS_EMAILADDRESS
            End Get
            Set(ByVal value As String)
                _SPOUSE_EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' The three SPOUSE_COPY flags start True, while every other Boolean flag in this class
        ''' starts False. To get False for any of them, a caller must clear each one separately.
        ''' </summary>
        Public Property SPOUSE_COPY_ADDRESS() As System.Nullable(Of Boolean)
            Get
                Return _SPOUSE_COPY_ADDRESS
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                ' Assigning Nothing gives a third state besides True and False, so code reading
                ' this must handle HasValue False as well.
                _SPOUSE_COPY_ADDRESS = value
            End Set
        End Property

        Public Property SPOUSE_COPY_PHONENUMBER() As System.Nullable(Of Boolean)
            Get
                Return _SPOUSE_COPY_PHONENUMBER
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _SPOUSE_COPY_PHONENUMBER = value
            End Set
        End Property

        Public Property SPOUSE_COPY_EMAILADDRESS() As System.Nullable(Of Boolean)
            Get
                Return _SPOUSE_COPY_EMAILADDRESS
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _SPOUSE_COPY_EMAILADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' The PRIMARYBUSINESS_ group mirrors the row's organization, phone, email and address
        ''' fields under a prefix. The two groups share no storage, so setting one never changes the
        ''' other.
        ''' </summary>
        Public Property PRIMARYBUSINESSID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYBUSINESSID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYBUSINESSID = value
            End Set
        End Property

        ''' <summary>
        ''' As with the spouse pair, the relationship type and its reciprocal are stored separately
        ''' and not derived from each other.
        ''' </summary>
        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYBUSINESS_RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYBUSINESS_RECIPROCALTYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_KEYNAME() As String
            Get
                Return _PRIMARYBUSINESS_KEYNAME
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_KEYNAME = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYBUSINESS_PHONE_PHONETYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYBUSINESS_PHONE_PHONETYPECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as text, so leading zeros and punctuation stay as given.
        ''' PRIMARYBUSINESS_PHONE_COUNTRYID is a separate value and is not checked against it.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PHONE_NUMBER() As String
            Get
                Return _PRIMARYBUSINESS_PHONE_NUMBER
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_PHONE_NUMBER = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_PHONE_COUNTRYID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYBUSINESS_PHONE_COUNTRYID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYBUSINESS_PHONE_COUNTRYID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS() As String
            Get
                Return _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' The business address fields carry no link to the row's ADDRESS_ fields, and nothing here
        ''' checks state, country or post code against each other.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_COUNTRYID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYBUSINESS_ADDRESS_COUNTRYID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK() As String
            Get
                Return _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_ADDRESS_CITY() As String
            Get
                Return _PRIMARYBUSINESS_ADDRESS_CITY
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_ADDRESS_CITY = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_ADDRESS_STATEID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_STATEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYBUSINESS_ADDRESS_STATEID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE() As String
            Get
                Return _PRIMARYBUSINESS_ADDRESS_POSTCODE
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_ADDRESS_POSTCODE = value
            End Set
        End Property

        ''' <summary>
        ''' The PRIMARYBUSINESS_ADDRESS_CART, PRIMARYBUSINESS_ADDRESS_DPC and
        ''' PRIMARYBUSINESS_ADDRESS_LOT strings are plain text, like their ADDRESS_ counterparts.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_CART() As String
            Get
                Return _PRIMARYBUSINESS_ADDRESS_CART
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_ADDRESS_CART = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_ADDRESS_DPC() As String
            Get
                Return _PRIMARYBUSINESS_ADDRESS_DPC
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_ADDRESS_DPC = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_ADDRESS_LOT() As String
            Get
                Return _PRIMARYBUSINESS_ADDRESS_LOT
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_ADDRESS_LOT = value
            End Set
        End Property

        ''' <summary>
        ''' This starts False with HasValue True, matching ADDRESS_DONOTMAIL on the record itself.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL() As System.Nullable(Of Boolean)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_DONOTMAIL
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _PRIMARYBUSINESS_ADDRESS_DONOTMAIL = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_INDUSTRYCODEID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYBUSINESS_INDUSTRYCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYBUSINESS_INDUSTRYCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' This starts at 0 with HasValue True, matching NUMEMPLOYEES on the record itself.
        ''' </summary>
        Public Property PRIMARYBUSINESS_NUMEMPLOYEES() As System.Nullable(Of Integer)
            Get
                Return _PRIMARYBUSINESS_NUMEMPLOYEES
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _PRIMARYBUSINESS_NUMEMPLOYEES = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES() As System.Nullable(Of Integer)
            Get
                Return _PRIMARYBUSINESS_NUMSUBSIDIARIES
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                ' No range check is applied, and assigning Nothing clears HasValue.
                _PRIMARYBUSINESS_NUMSUBSIDIARIES = value
            End Set
        End Property

        ''' <summary>
        ''' Text with no format check, like WEBADDRESS.
        ''' </summary>
        Public Property PRIMARYBUSINESS_WEBADDRESS() As String
            Get
                Return _PRIMARYBUSINESS_WEBADDRESS
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_WEBADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' Can hold the same Guid as PRIMARYBUSINESSID; nothing here stops a business from naming
        ''' itself as its parent.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PARENTCORPID() As System.Nullable(Of Guid)
            Get
                Return _PRIMARYBUSINESS_PARENTCORPID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _PRIMARYBUSINESS_PARENTCORPID = value
            End Set
        End Property

        ''' <summary>
        ''' Held like the other code IDs. This class neither applies nor checks it.
        ''' </summary>
        Public Property CONSTIT_SECURITY_ATTRIBUTEID() As System.Nullable(Of Guid)
            Get
                Return _CONSTIT_SECURITY_ATTRIBUTEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _CONSTIT_SECURITY_ATTRIBUTEID = value
            End Set
        End Property

        ''' <summary>
        ''' The GROUP properties are stored whatever ISORGANIZATION or any other field holds. Which
        ''' of them apply to a row is not decided in this class.
        ''' </summary>
        Public Property GROUPTYPEID() As System.Nullable(Of Guid)
            Get
                Return _GROUPTYPEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _GROUPTYPEID = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the FuzzyDate fields, this is a Nullable(Of DateTime), so it holds a full date
        ''' and time or Nothing.
        ''' </summary>
        Public Property GROUPSTARTDATE() As System.Nullable(Of DateTime)
            Get
                Return _GROUPSTARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of DateTime))
                _GROUPSTARTDATE = value
            End Set
        End Property

        Public Property GROUPDESCRIPTION() As String
            Get
                Return _GROUPDESCRIPTION
            End Get
            Set(ByVal value As String)
                _GROUPDESCRIPTION = value
            End Set
        End Property

        ''' <summary>
        ''' Two separate program references: a catalog program ID and a program code ID. Both can be
        ''' set at once, and nothing here picks between them.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID() As System.Nullable(Of Guid)
            Get
                Return _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = value
            End Set
        End Property

        Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID() As System.Nullable(Of Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Stored alongside EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID with no rule tying the two
        ''' together. The same holds for the award code that follows.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID() As System.Nullable(Of Guid)
            Get
                Return _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = value
            End Set
        End Property

        Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID() As System.Nullable(Of Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Same run-time parse of "0" as EDUCATIONALHISTORY_CLASSOF: a new instance holds 0 with
        ''' HasValue True. The same InvalidCastException risk applies if the literal stops being an
        ''' integer string.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR() As System.Nullable(Of Integer)
            Get
                Return _EDUCATIONALHISTORY_PREFERREDCLASSYEAR
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _EDUCATIONALHISTORY_PREFERREDCLASSYEAR = value
            End Set
        End Property

        ''' <summary>
        ''' The source code ID is kept apart from EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE, so
        ''' either can be set alone.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID() As System.Nullable(Of Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' This starts from the same eight-character literal as the other FuzzyDate fields, through
        ''' FuzzyDate's conversion from String.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE() As FuzzyDate
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE
            End Get
            Set(ByVal value As FuzzyDate)
                _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Free text with no length limit applied by this class.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_COMMENT() As String
            Get
                Return _EDUCATIONALHISTORY_COMMENT
            End Get
            Set(ByVal value As String)
                _EDUCATIONALHISTORY_COMMENT = value
            End Set
        End Property

        ''' <summary>
        ''' This starts from the same FuzzyDate literal. It is stored separately from
        ''' EDUCATIONALHISTORY_DATELEFT and EDUCATIONALHISTORY_CLASSOF, and nothing here checks one
        ''' against another.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_DATEGRADUATED() As FuzzyDate
            Get
                Return _EDUCATIONALHISTORY_DATEGRADUATED
            End Get
            Set(ByVal value As FuzzyDate)
                _EDUCATIONALHISTORY_DATEGRADUATED = value
            End Set
        End Property

        Public Property EDUCATIONALHISTORY_DATELEFT() As FuzzyDate
            Get
                Return _EDUCATIONALHISTORY_DATELEFT
            End Get
            Set(ByVal value As FuzzyDate)
                _EDUCATIONALHISTORY_DATELEFT = value
            End Set
        End Property

        ''' <summary>
        ''' The level and reason code IDs are independent of the dates above, and neither is
        ''' required by anything here.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_LEVELCODEID() As System.Nullable(Of Guid)
            Get
                Return _EDUCATIONALHISTORY_LEVELCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _EDUCATIONALHISTORY_LEVELCODEID = value
            End Set
        End Property

        Public Property EDUCATIONALHISTORY_REASONCODEID() As System.Nullable(Of Guid)
            Get
                Return _EDUCATIONALHISTORY_REASONCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _EDUCATIONALHISTORY_REASONCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Stored apart from ADDRESS_DONOTMAIL. A reason can be held while that flag is False, and
        ''' the flag can be True with no reason.
        ''' </summary>
        Public Property ADDRESS_DONOTMAILREASONCODEID() As System.Nullable(Of Guid)
            Get
                Return _ADDRESS_DONOTMAILREASONCODEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _ADDRESS_DONOTMAILREASONCODEID = value
            End Set
        End Property

    End Class
End Namespace
