' Holds the input for one constituent batch row of an add form as a flat set of public read-write
' properties, each backed by a private field named like the property with a leading underscore.
' Values go in through setters and come out through getters unchanged: no accessor validates,
' converts, trims or cross-checks anything, so any rule about ranges, required values or
' consistency lives with the code that fills or reads the object. Properties fall into families by
' prefix (the row's own name and organization fields, ADDRESS_, EMAILADDRESS_, SPOUSE_,
' PRIMARYBUSINESS_, EDUCATIONALHISTORY_ and group fields), and the prefix links them only by name.
' No accessor reads another property, so they can be set in any order and each keeps its value
' until it is assigned again.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes

Namespace AddForms.ConstituentBatchRow
    Partial Public NotInheritable Class ConstituentBatchRowAddForm3Data
        Inherits Global.Eltelix.DorveTec.WebAPI.AddFormData

        ''' <summary>
        ''' Strings such as this first name are stored exactly as assigned: Nothing and an empty
        ''' string stay distinct, and leading or trailing spaces are kept. Any normalising has to
        ''' happen before the setter or after the getter.
        ''' </summary>
        Public Property FIRSTNAME() As String
            Get
                ' The getter returns the field directly with no fallback or default, so whatever
                ' was last stored reaches the caller, including Nothing.
                Return _FIRSTNAME
            End Get
            Set(ByVal value As String)
                ' Assignment overwrites the previous value outright. No change notification or
                ' dirty flag is raised here, so nothing else in the class learns that the value
                ' changed.
                _FIRSTNAME = value
            End Set
        End Property

        ''' <summary>
        ''' Middle, maiden and nick names follow the same pass-through pattern as FIRSTNAME. None of
        ''' them is derived from, or checked against, the others.
        ''' </summary>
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

        Public Property NICKNAME() As String
            Get
                Return _NICKNAME
            End Get
            Set(ByVal value As String)
                _NICKNAME = value
            End Set
        End Property

        ''' <summary>
        ''' Code-table references are Nullable(Of Guid) so a row can leave them unset. After Nothing
        ''' is assigned, HasValue is False and reading .Value throws InvalidOperationException, so
        ''' readers should test HasValue or call GetValueOrDefault first.
        ''' </summary>
        Public Property TITLECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _TITLECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                ' Any Guid is accepted. Whether it identifies an existing title code is not
                ' checked by this setter.
                _TITLECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' TITLE2CODEID and SUFFIX2CODEID further down are separate fields, so setting this suffix
        ''' leaves the second suffix untouched, and the reverse also holds.
        ''' </summary>
        Public Property SUFFIXCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SUFFIXCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SUFFIXCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' FuzzyDate comes from Eltelix.DorveTec.XmlTypes. This setter assigns it with no check of
        ''' its own.
        ''' </summary>
        Public Property BIRTHDATE() As Global.Eltelix.DorveTec.FuzzyDate
            Get
                ' BIRTHDATE and DECEASEDDATE both use FuzzyDate rather than Date. Nothing in these
                ' accessors compares the two dates or relates either of them to ISDECEASED.
                Return _BIRTHDATE
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                _BIRTHDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Gender is held as the nested GENDERCODEVALUES type rather than as a String or Guid. The
        ''' spouse's gender has its own nested type, SPOUSE_GENDERCODEVALUES, and does not share
        ''' this one.
        ''' </summary>
        Public Property GENDERCODE() As ConstituentBatchRowAddForm3Data.GENDERCODEVALUES
            Get
                Return _GENDERCODE
            End Get
            Set(ByVal value As ConstituentBatchRowAddForm3Data.GENDERCODEVALUES)
                _GENDERCODE = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as free text. No URL parsing or format check happens here, so an ill-formed web
        ''' address is kept exactly as given.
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
        ''' Industry is a single Guid? reference. PRIMARYBUSINESS_INDUSTRYCODEID is a separate
        ''' field, so setting one never fills the other.
        ''' </summary>
        Public Property INDUSTRYCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _INDUSTRYCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _INDUSTRYCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' A parent reference held only as a Guid. Nothing here stops it from holding the same
        ''' value as PRIMARYBUSINESSID or any other id property.
        ''' </summary>
        Public Property PARENTCORPID() As System.Nullable(Of System.Guid)
            Get
                Return _PARENTCORPID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PARENTCORPID = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable(Of Int32) keeps an unset value apart from zero. Assigning 0 gives HasValue True
        ''' with Value 0, while assigning Nothing gives HasValue False. A negative count such as -5
        ''' is stored unchanged because the setter has no range check.
        ''' </summary>
        Public Property NUMEMPLOYEES() As System.Nullable(Of Int32)
            Get
                Return _NUMEMPLOYEES
            End Get
            Set(ByVal value As System.Nullable(Of Int32))
                _NUMEMPLOYEES = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of NUMEMPLOYEES. For example, this object will hold 3 subsidiaries while
        ''' employees is Nothing.
        ''' </summary>
        Public Property NUMSUBSIDIARIES() As System.Nullable(Of Int32)
            Get
                Return _NUMSUBSIDIARIES
            End Get
            Set(ByVal value As System.Nullable(Of Int32))
                _NUMSUBSIDIARIES = value
            End Set
        End Property

        ''' <summary>
        ''' ADDRESS_ groups the fields of the row's own address as separate scalar fields with no
        ''' shared address object. Copying an address therefore means assigning each field one by
        ''' one. PRIMARYBUSINESS_ADDRESS_ has its own parallel set.
        ''' </summary>
        Public Property ADDRESS_ADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_ADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_ADDRESSTYPECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Country is a Guid reference. Nothing here ties it to ADDRESS_STATEID or
        ''' ADDRESS_POSTCODE, so a state from another country is stored without objection.
        ''' </summary>
        Public Property ADDRESS_COUNTRYID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_COUNTRYID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_COUNTRYID = value
            End Set
        End Property

        ''' <summary>
        ''' The address block is a single String, so multi-line street text travels as one value
        ''' with whatever line breaks the caller put into it.
        ''' </summary>
        Public Property ADDRESS_ADDRESSBLOCK() As String
            Get
                Return _ADDRESS_ADDRESSBLOCK
            End Get
            Set(ByVal value As String)
                _ADDRESS_ADDRESSBLOCK = value
            End Set
        End Property

        ''' <summary>
        ''' City is free text, unlike state and country, which are Guid references. No lookup or
        ''' case change is applied.
        ''' </summary>
        Public Property ADDRESS_CITY() As String
            Get
                Return _ADDRESS_CITY
            End Get
            Set(ByVal value As String)
                _ADDRESS_CITY = value
            End Set
        End Property

        Public Property ADDRESS_STATEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_STATEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_STATEID = value
            End Set
        End Property

        ''' <summary>
        ''' The post code is a String, so leading zeros and letters survive; a numeric type would
        ''' drop or reject them. No pattern is enforced.
        ''' </summary>
        Public Property ADDRESS_POSTCODE() As String
            Get
                Return _ADDRESS_POSTCODE
            End Get
            Set(ByVal value As String)
                _ADDRESS_POSTCODE = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable(Of Boolean) has three states: Nothing, True and False, so an unset flag can be
        ''' told apart from an explicit False. In VB an If test on a Nothing value takes the Else
        ''' branch, the same as False.
        ''' </summary>
        Public Property ADDRESS_DONOTMAIL() As System.Nullable(Of Boolean)
            Get
                Return _ADDRESS_DONOTMAIL
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                ' The reason lives in ADDRESS_DONOTMAILREASONCODEID. Setting this flag to False
                ' does not clear that reason, and setting a reason does not set this flag.
                _ADDRESS_DONOTMAIL = value
            End Set
        End Property

        Public Property ADDRESS_COUNTYCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_COUNTYCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_COUNTYCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Another tri-state ADDRESS_ flag. It is only stored here; no accessor in this class reads
        ''' it or changes its behavior because of it.
        ''' </summary>
        Public Property ADDRESS_OMITFROMVALIDATION() As System.Nullable(Of Boolean)
            Get
                Return _ADDRESS_OMITFROMVALIDATION
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ADDRESS_OMITFROMVALIDATION = value
            End Set
        End Property

        ''' <summary>
        ''' The congressional, state house, state senate and local precinct properties are four
        ''' independent Guid? fields. Filling one neither fills nor constrains the others.
        ''' </summary>
        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_CONGRESSIONALDISTRICTCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_CONGRESSIONALDISTRICTCODEID = value
            End Set
        End Property

        Public Property ADDRESS_STATEHOUSEDISTRICTCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_STATEHOUSEDISTRICTCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_STATEHOUSEDISTRICTCODEID = value
            End Set
        End Property

        Public Property ADDRESS_STATESENATEDISTRICTCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_STATESENATEDISTRICTCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_STATESENATEDISTRICTCODEID = value
            End Set
        End Property

        Public Property ADDRESS_LOCALPRECINCTCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_LOCALPRECINCTCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_LOCALPRECINCTCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The source of the address information is kept apart from
        ''' PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID, which records the same kind of reference for
        ''' the business address.
        ''' </summary>
        Public Property ADDRESS_INFOSOURCECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_INFOSOURCECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_INFOSOURCECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Region is an independent Guid? reference. It is not derived from state, county or post
        ''' code here.
        ''' </summary>
        Public Property ADDRESS_REGIONCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_REGIONCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_REGIONCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Plain text kept beside ADDRESS_LASTVALIDATIONATTEMPTDATE. The two are never updated
        ''' together, so setting a message leaves the attempt date as it was.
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
        ''' Nullable(Of Date) wraps a full DateTime, time of day included, so two attempts on the
        ''' same day with different times are distinct values. Nothing leaves HasValue False.
        ''' </summary>
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE() As System.Nullable(Of Date)
            Get
                Return _ADDRESS_LASTVALIDATIONATTEMPTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _ADDRESS_LASTVALIDATIONATTEMPTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Int32? is VB shorthand for Nullable(Of Int32), the same type that the other numeric
        ''' properties spell out in full. Assigning between them needs no conversion.
        ''' </summary>
        Public Property ADDRESS_CERTIFICATIONDATA() As Int32?
            Get
                Return _ADDRESS_CERTIFICATIONDATA
            End Get
            Set(ByVal value As Int32?)
                _ADDRESS_CERTIFICATIONDATA = value
            End Set
        End Property

        ''' <summary>
        ''' The email type and the address are two separate fields. An address can be stored without
        ''' a type, and a type without an address.
        ''' </summary>
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' No format check is made: a string with no @ sign, or with surrounding spaces, is kept
        ''' exactly as assigned.
        ''' </summary>
        Public Property EMAILADDRESS_EMAILADDRESS() As String
            Get
                Return _EMAILADDRESS_EMAILADDRESS
            End Get
            Set(ByVal value As String)
                _EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' Free text with no uniqueness check, so two instances of this class can hold the same
        ''' identifier.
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
        ''' Any Int32 or Nothing is accepted. Nothing in this class assigns or increments it, so any
        ''' ordering of rows by SEQUENCE depends on callers setting it.
        ''' </summary>
        Public Property SEQUENCE() As System.Nullable(Of Int32)
            Get
                Return _SEQUENCE
            End Get
            Set(ByVal value As System.Nullable(Of Int32))
                _SEQUENCE = value
            End Set
        End Property

        ''' <summary>
        ''' CART, DPC and LOT are plain strings kept with the other ADDRESS_ fields. The same three
        ''' are repeated under PRIMARYBUSINESS_ADDRESS_ as separate fields.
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
        ''' Start and end use the MonthDay type rather than Date, unlike
        ''' ADDRESS_HISTORICALSTARTDATE, which is Nullable(Of Date). This setter does not compare
        ''' the start with ADDRESS_ENDDATE.
        ''' </summary>
        Public Property ADDRESS_STARTDATE() As Global.Eltelix.DorveTec.MonthDay
            Get
                Return _ADDRESS_STARTDATE
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.MonthDay)
                _ADDRESS_STARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' The end is stored independently of the start, so an end earlier in the year than the
        ''' start is accepted as given.
        ''' </summary>
        Public Property ADDRESS_ENDDATE() As Global.Eltelix.DorveTec.MonthDay
            Get
                Return _ADDRESS_ENDDATE
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.MonthDay)
                _ADDRESS_ENDDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Addressee and salutation each have a format type code and a format function id, held as
        ''' four separate Guid? fields. None of the four reads another.
        ''' </summary>
        Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = value
            End Set
        End Property

        ''' <summary>
        ''' Salutation settings are independent of the addressee settings above, so the salutation
        ''' can be left Nothing while the addressee is filled.
        ''' </summary>
        Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYSALUTATION_NAMEFORMATTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYSALUTATION_NAMEFORMATTYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = value
            End Set
        End Property

        ''' <summary>
        ''' A tri-state flag stored separately from DECEASEDDATE. For example, ISDECEASED can be
        ''' False while DECEASEDDATE holds a value, because neither setter touches the other field.
        ''' </summary>
        Public Property ISDECEASED() As System.Nullable(Of Boolean)
            Get
                Return _ISDECEASED
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ISDECEASED = value
            End Set
        End Property

        Public Property DECEASEDDATE() As Global.Eltelix.DorveTec.FuzzyDate
            Get
                Return _DECEASEDDATE
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                _DECEASEDDATE = value
            End Set
        End Property

        ''' <summary>
        ''' The EDUCATIONALHISTORY_ properties are single values rather than a collection, so one
        ''' instance carries at most one institution and one set of education details.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = value
            End Set
        End Property

        ''' <summary>
        ''' Tri-state like the other flags. Nothing here checks whether another record is already
        ''' marked primary.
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
        ''' Constituency status uses its own nested type,
        ''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES, rather than a code-table Guid like most
        ''' other EDUCATIONALHISTORY_ codes.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE() As ConstituentBatchRowAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
            Get
                Return _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
            End Get
            Set(ByVal value As ConstituentBatchRowAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
                _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = value
            End Set
        End Property

        ''' <summary>
        ''' Any Int32 is accepted, such as 1999 or 0. EDUCATIONALHISTORY_PREFERREDCLASSYEAR is a
        ''' separate field, so the two years can differ without complaint.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_CLASSOF() As System.Nullable(Of Int32)
            Get
                Return _EDUCATIONALHISTORY_CLASSOF
            End Get
            Set(ByVal value As System.Nullable(Of Int32))
                _EDUCATIONALHISTORY_CLASSOF = value
            End Set
        End Property

        Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The start date is a FuzzyDate, like EDUCATIONALHISTORY_DATEGRADUATED and
        ''' EDUCATIONALHISTORY_DATELEFT. No accessor orders or compares these three dates.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_STARTDATE() As Global.Eltelix.DorveTec.FuzzyDate
            Get
                Return _EDUCATIONALHISTORY_STARTDATE
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                _EDUCATIONALHISTORY_STARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' SPOUSEID holds a Guid reference while the SPOUSE_ name fields hold text. Both can be set
        ''' at once, and this class does not choose between them.
        ''' </summary>
        Public Property SPOUSEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSEID = value
            End Set
        End Property

        ''' <summary>
        ''' Relationship and reciprocal types are two separate Guid? fields. Setting one does not
        ''' derive the other, and the SIMPLELIST variants near the end are further independent
        ''' fields.
        ''' </summary>
        Public Property SPOUSE_RELATIONSHIPTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_RELATIONSHIPTYPECODEID = value
            End Set
        End Property

        Public Property SPOUSE_RECIPROCALTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_RECIPROCALTYPECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The spouse key name is text stored apart from SPOUSE_FIRSTNAME and the other spouse name
        ''' parts. None of them is built from the rest.
        ''' </summary>
        Public Property SPOUSE_KEYNAME() As String
            Get
                Return _SPOUSE_KEYNAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_KEYNAME = value
            End Set
        End Property

        ''' <summary>
        ''' The SPOUSE_ name fields mirror the row's own FIRSTNAME, MIDDLENAME, MAIDENNAME and
        ''' NICKNAME but are separate fields, so nothing is copied between the two sets.
        ''' </summary>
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

        Public Property SPOUSE_TITLECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_TITLECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_TITLECODEID = value
            End Set
        End Property

        Public Property SPOUSE_SUFFIXCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_SUFFIXCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_SUFFIXCODEID = value
            End Set
        End Property

        Public Property SPOUSE_GENDERCODE() As ConstituentBatchRowAddForm3Data.SPOUSE_GENDERCODEVALUES
            Get
                Return _SPOUSE_GENDERCODE
            End Get
            Set(ByVal value As ConstituentBatchRowAddForm3Data.SPOUSE_GENDERCODEVALUES)
                _SPOUSE_GENDERCODE = value
            End Set
        End Property

        ''' <summary>
        ''' The spouse birth date is a FuzzyDate held apart from BIRTHDATE. Assigning one leaves the
        ''' other unchanged.
        ''' </summary>
        Public Property SPOUSE_BIRTHDATE() As Global.Eltelix.DorveTec.FuzzyDate
            Get
                Return _SPOUSE_BIRTHDATE
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                _SPOUSE_BIRTHDATE = value
            End Set
        End Property

        ''' <summary>
        ''' The spouse email type and address are a pair separate from EMAILADDRESS_. They do not
        ''' fall back to the row's own email when left Nothing.
        ''' </summary>
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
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
        ''' The three SPOUSE_COPY_ flags are tri-state and only stored. This class copies no
        ''' address, phone or email itself; setting True just records the choice for the code that
        ''' reads it.
        ''' </summary>
        Public Property SPOUSE_COPY_ADDRESS() As System.Nullable(Of Boolean)
            Get
                Return _SPOUSE_COPY_ADDRESS
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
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
        ''' The primary business can be given as a Guid here or described by the PRIMARYBUSINESS_
        ''' text and code fields. Both may be filled at once, and nothing here reconciles them.
        ''' </summary>
        Public Property PRIMARYBUSINESSID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESSID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESSID = value
            End Set
        End Property

        ''' <summary>
        ''' Business relationship and reciprocal types are kept apart from the spouse pair above,
        ''' even though they share the same Guid? shape.
        ''' </summary>
        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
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

        ''' <summary>
        ''' Phone type, number and country are three separate fields. The number is free text, so
        ''' spaces, dashes or a leading plus sign remain exactly as given.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_PHONE_PHONETYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_PHONE_PHONETYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_PHONE_NUMBER() As String
            Get
                Return _PRIMARYBUSINESS_PHONE_NUMBER
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_PHONE_NUMBER = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_PHONE_COUNTRYID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_PHONE_COUNTRYID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_PHONE_COUNTRYID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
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
        ''' The business address repeats the ADDRESS_ fields under its own prefix. Each one is
        ''' stored independently of the matching field of the row's own address.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_COUNTRYID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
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

        Public Property PRIMARYBUSINESS_ADDRESS_STATEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_STATEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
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
        ''' The business do-not-mail flag is tri-state. Its reason is in
        ''' PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID, and neither setter updates the other.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL() As System.Nullable(Of Boolean)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_DONOTMAIL
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _PRIMARYBUSINESS_ADDRESS_DONOTMAIL = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_INDUSTRYCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_INDUSTRYCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_INDUSTRYCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The business counts are Nullable(Of Int32) like NUMEMPLOYEES and NUMSUBSIDIARIES, with
        ''' the same lack of range checks. For example, -1 is stored as -1.
        ''' </summary>
        Public Property PRIMARYBUSINESS_NUMEMPLOYEES() As System.Nullable(Of Int32)
            Get
                Return _PRIMARYBUSINESS_NUMEMPLOYEES
            End Get
            Set(ByVal value As System.Nullable(Of Int32))
                _PRIMARYBUSINESS_NUMEMPLOYEES = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES() As System.Nullable(Of Int32)
            Get
                Return _PRIMARYBUSINESS_NUMSUBSIDIARIES
            End Get
            Set(ByVal value As System.Nullable(Of Int32))
                _PRIMARYBUSINESS_NUMSUBSIDIARIES = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_WEBADDRESS() As String
            Get
                Return _PRIMARYBUSINESS_WEBADDRESS
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_WEBADDRESS = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_PARENTCORPID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_PARENTCORPID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_PARENTCORPID = value
            End Set
        End Property

        ''' <summary>
        ''' A single Guid? value, so one instance can carry at most one value here.
        ''' </summary>
        Public Property CONSTIT_SECURITY_ATTRIBUTEID() As System.Nullable(Of System.Guid)
            Get
                Return _CONSTIT_SECURITY_ATTRIBUTEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _CONSTIT_SECURITY_ATTRIBUTEID = value
            End Set
        End Property

        Public Property GROUPTYPEID() As System.Nullable(Of System.Guid)
            Get
                Return _GROUPTYPEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _GROUPTYPEID = value
            End Set
        End Property

        ''' <summary>
        ''' The group start date is Nullable(Of Date), a full date and time, rather than the
        ''' FuzzyDate used for the person dates above.
        ''' </summary>
        Public Property GROUPSTARTDATE() As System.Nullable(Of Date)
            Get
                Return _GROUPSTARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _GROUPSTARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' A free-text description with no length limit applied in this class.
        ''' </summary>
        Public Property GROUPDESCRIPTION() As String
            Get
                Return _GROUPDESCRIPTION
            End Get
            Set(ByVal value As String)
                _GROUPDESCRIPTION = value
            End Set
        End Property

        ''' <summary>
        ''' The academic-catalog ids and the code-table ids for program and degree are distinct
        ''' properties. Filling EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID leaves
        ''' EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID untouched, and the same holds for the degree
        ''' pair.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = value
            End Set
        End Property

        Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = value
            End Set
        End Property

        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = value
            End Set
        End Property

        Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' A second, independent year field. It can hold, for example, 2001 while
        ''' EDUCATIONALHISTORY_CLASSOF holds 2000.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR() As System.Nullable(Of Int32)
            Get
                Return _EDUCATIONALHISTORY_PREFERREDCLASSYEAR
            End Get
            Set(ByVal value As System.Nullable(Of Int32))
                _EDUCATIONALHISTORY_PREFERREDCLASSYEAR = value
            End Set
        End Property

        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The source date is a FuzzyDate paired with EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
        ''' only by name. Either can be set without the other.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE() As Global.Eltelix.DorveTec.FuzzyDate
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = value
            End Set
        End Property

        Public Property EDUCATIONALHISTORY_COMMENT() As String
            Get
                Return _EDUCATIONALHISTORY_COMMENT
            End Get
            Set(ByVal value As String)
                _EDUCATIONALHISTORY_COMMENT = value
            End Set
        End Property

        ''' <summary>
        ''' The graduation and leaving dates are two separate FuzzyDate fields, so both can be set
        ''' at once with no check on which comes first.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_DATEGRADUATED() As Global.Eltelix.DorveTec.FuzzyDate
            Get
                Return _EDUCATIONALHISTORY_DATEGRADUATED
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                _EDUCATIONALHISTORY_DATEGRADUATED = value
            End Set
        End Property

        Public Property EDUCATIONALHISTORY_DATELEFT() As Global.Eltelix.DorveTec.FuzzyDate
            Get
                Return _EDUCATIONALHISTORY_DATELEFT
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                _EDUCATIONALHISTORY_DATELEFT = value
            End Set
        End Property

        Public Property EDUCATIONALHISTORY_LEVELCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_LEVELCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_LEVELCODEID = value
            End Set
        End Property

        Public Property EDUCATIONALHISTORY_REASONCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_REASONCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_REASONCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The reason code is a separate Guid?. It is kept even while ADDRESS_DONOTMAIL is False or
        ''' Nothing.
        ''' </summary>
        Public Property ADDRESS_DONOTMAILREASONCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_DONOTMAILREASONCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_DONOTMAILREASONCODEID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The business primary-organization flag is independent of ISPRIMARYORGANIZATION below.
        ''' The two tri-state values can disagree.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION() As System.Nullable(Of Boolean)
            Get
                Return _PRIMARYBUSINESS_ISPRIMARYORGANIZATION
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _PRIMARYBUSINESS_ISPRIMARYORGANIZATION = value
            End Set
        End Property

        Public Property ISPRIMARYORGANIZATION() As System.Nullable(Of Boolean)
            Get
                Return _ISPRIMARYORGANIZATION
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ISPRIMARYORGANIZATION = value
            End Set
        End Property

        ''' <summary>
        ''' A single site reference per row, held as a Guid? with no lookup.
        ''' </summary>
        Public Property CONSTITUENT_SITEID() As System.Nullable(Of System.Guid)
            Get
                Return _CONSTITUENT_SITEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _CONSTITUENT_SITEID = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable(Of Date), unlike the MonthDay values in ADDRESS_STARTDATE and ADDRESS_ENDDATE,
        ''' so it carries a year and a time of day.
        ''' </summary>
        Public Property ADDRESS_HISTORICALSTARTDATE() As System.Nullable(Of Date)
            Get
                Return _ADDRESS_HISTORICALSTARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _ADDRESS_HISTORICALSTARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' A tri-state flag that is only stored. No contact information is copied by this class.
        ''' </summary>
        Public Property PRIMARYMEMBER_COPYCONTACTINFO() As System.Nullable(Of Boolean)
            Get
                Return _PRIMARYMEMBER_COPYCONTACTINFO
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _PRIMARYMEMBER_COPYCONTACTINFO = value
            End Set
        End Property

        ''' <summary>
        ''' Job title, division and department are free-text fields. Job category, career level and
        ''' schedule are Guid? code references.
        ''' </summary>
        Public Property PRIMARYBUSINESS_JOBTITLE() As String
            Get
                Return _PRIMARYBUSINESS_JOBTITLE
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_JOBTITLE = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_JOBCATEGORYCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_JOBCATEGORYCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_JOBCATEGORYCODEID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_CAREERLEVELCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_CAREERLEVELCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_CAREERLEVELCODEID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The second title and suffix are separate from TITLECODEID and SUFFIXCODEID, so filling
        ''' one leaves the other as it was.
        ''' </summary>
        Public Property TITLE2CODEID() As System.Nullable(Of System.Guid)
            Get
                Return _TITLE2CODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _TITLE2CODEID = value
            End Set
        End Property

        Public Property SUFFIX2CODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SUFFIX2CODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SUFFIX2CODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The spouse's second title and suffix mirror TITLE2CODEID and SUFFIX2CODEID as
        ''' independent fields.
        ''' </summary>
        Public Property SPOUSE_TITLE2CODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_TITLE2CODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_TITLE2CODEID = value
            End Set
        End Property

        Public Property SPOUSE_SUFFIX2CODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_SUFFIX2CODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_SUFFIX2CODEID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_JOBDIVISION() As String
            Get
                Return _PRIMARYBUSINESS_JOBDIVISION
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_JOBDIVISION = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_JOBDEPARTMENT() As String
            Get
                Return _PRIMARYBUSINESS_JOBDEPARTMENT
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_JOBDEPARTMENT = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_JOBSCHEDULECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_JOBSCHEDULECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_JOBSCHEDULECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Same Guid? type as SPOUSE_RELATIONSHIPTYPECODEID, yet a separate field. Assigning either
        ''' one leaves the other unchanged, and nothing here keeps them in step.
        ''' </summary>
        Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = value
            End Set
        End Property

        ''' <summary>
        ''' The reciprocal SIMPLELIST value is likewise independent of SPOUSE_RECIPROCALTYPECODEID
        ''' and of the relationship SIMPLELIST value above.
        ''' </summary>
        Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = value
            End Set
        End Property

    End Class
End Namespace
