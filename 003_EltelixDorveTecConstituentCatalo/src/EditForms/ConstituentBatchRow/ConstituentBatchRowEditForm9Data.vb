Namespace EditForms.ConstituentBatchRow
    ''' <summary>
    ''' Holds one constituent batch-entry row as nullable fields plus arrays of child items.
    ''' SetValues reads a DataFormItem into these members, and BuildDataFormItemForSave writes them
    ''' back under the same string keys. A key must be spelt the same in both methods: a key that is
    ''' not found on load leaves its member untouched, and a wrong key on save sends the value under
    ''' that wrong name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentBatchRowEditForm9Data
        Inherits Global.Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' An enum has no Nothing state. Until set it holds 0, which is Individual, and it is
        ''' always written on save.
        ''' </summary>
        Private _ISORGANIZATION As ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES
        ''' <summary>
        ''' A pass-through to _ISORGANIZATION. The setter does no check, so any value of the enum's
        ''' underlying Integer type can be stored, whether or not it is a named member. SetValues
        ''' assigns it only after a successful byte read under ISORGANIZATION.
        ''' BuildDataFormItemForSave boxes it as the enum, which can never be Nothing. Setting
        ''' Household, for instance, passes the member whose number is 2.
        ''' </summary>
        Public Property ISORGANIZATION As ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES
            Get
                Return Me._ISORGANIZATION
            End Get
            Set(ByVal value As ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES)
                Me._ISORGANIZATION = value
            End Set
        End Property

        Private _KEYNAME As String
        ''' <summary>
        ''' Read through the string form of TryGetValueForPropertyAssignment and written back
        ''' unchanged. An empty string is not Nothing, so on save it reaches SetValueIfNotNull as an
        ''' empty string, while an unset KEYNAME reaches it as Nothing. This class applies no
        ''' trimming, casing or length rule to it.
        ''' </summary>
        Public Property KEYNAME As String
            Get
                Return Me._KEYNAME
            End Get
            Set(ByVal value As String)
                Me._KEYNAME = value
            End Set
        End Property

        Private _FIRSTNAME As String
        ''' <summary>
        ''' Uses the same string path as KEYNAME under its own key. Because SetValues merges,
        ''' loading an item without FIRSTNAME onto an instance that already holds "Ann" leaves "Ann"
        ''' in place instead of clearing it.
        ''' </summary>
        Public Property FIRSTNAME As String
            Get
                Return Me._FIRSTNAME
            End Get
            Set(ByVal value As String)
                Me._FIRSTNAME = value
            End Set
        End Property

        Private _MIDDLENAME As String
        ''' <summary>
        ''' Loaded and saved under MIDDLENAME by the same string read and write as FIRSTNAME. The
        ''' class never joins the name parts or checks one against another.
        ''' </summary>
        Public Property MIDDLENAME As String
            Get
                Return Me._MIDDLENAME
            End Get
            Set(ByVal value As String)
                Me._MIDDLENAME = value
            End Set
        End Property

        Private _MAIDENNAME As String
        ''' <summary>
        ''' A plain string under MAIDENNAME. It is kept and sent even when ISORGANIZATION holds
        ''' Organization, because no member here depends on the constituent type.
        ''' </summary>
        Public Property MAIDENNAME As String
            Get
                Return Me._MAIDENNAME
            End Get
            Set(ByVal value As String)
                Me._MAIDENNAME = value
            End Set
        End Property

        Private _NICKNAME As String
        ''' <summary>
        ''' A plain string under NICKNAME. Save keeps Nothing and an empty string apart, as it does
        ''' for KEYNAME.
        ''' </summary>
        Public Property NICKNAME As String
            Get
                Return Me._NICKNAME
            End Get
            Set(ByVal value As String)
                Me._NICKNAME = value
            End Set
        End Property

        Private _TITLECODEID As Global.System.Guid?
        ''' <summary>
        ''' A Guid? that SetValues fills from a plain Guid read. Once TITLECODEID has been read, the
        ''' property holds a value, and only a direct assignment of Nothing empties it again. When
        ''' unset it boxes to Nothing on save. This class does not look the Guid up or check it
        ''' against any code table.
        ''' </summary>
        Public Property TITLECODEID As Global.System.Guid?
            Get
                Return Me._TITLECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._TITLECODEID = value
            End Set
        End Property

        Private _SUFFIXCODEID As Global.System.Guid?
        ''' <summary>
        ''' Filled and saved like TITLECODEID, under SUFFIXCODEID. The two are independent, so a
        ''' suffix can go out with no title and a title with no suffix.
        ''' </summary>
        Public Property SUFFIXCODEID As Global.System.Guid?
            Get
                Return Me._SUFFIXCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._SUFFIXCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' FuzzyDate fields are loaded from either text or a FuzzyDate object and are saved as
        ''' ToStorageString() text, not as the object.
        ''' </summary>
        Private _BIRTHDATE As Global.Eltelix.DorveTec.FuzzyDate
        ''' <summary>
        ''' The setter stores the FuzzyDate it is given. It is not compared with DECEASEDDATE,
        ''' SPOUSE_BIRTHDATE or the current date, because this class makes no date ordering checks.
        ''' </summary>
        Public Property BIRTHDATE As Global.Eltelix.DorveTec.FuzzyDate
            Get
                Return Me._BIRTHDATE
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                Me._BIRTHDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Holds Unknown (0) until set and is always written on save.
        ''' </summary>
        Private _GENDERCODE As ConstituentBatchRowEditForm9Data.GENDERCODEVALUES
        ''' <summary>
        ''' A pass-through with no range check, so CType(7, GENDERCODEVALUES) assigned here is
        ''' stored and saved unchanged. A value that comes from SetValues starts as a Byte, so after
        ''' a load its number lies between 0 and 255.
        ''' </summary>
        Public Property GENDERCODE As ConstituentBatchRowEditForm9Data.GENDERCODEVALUES
            Get
                Return Me._GENDERCODE
            End Get
            Set(ByVal value As ConstituentBatchRowEditForm9Data.GENDERCODEVALUES)
                Me._GENDERCODE = value
            End Set
        End Property

        Private _WEBADDRESS As String
        ''' <summary>
        ''' Free text. Nothing here checks that it is a well-formed web address. It is loaded and
        ''' saved under WEBADDRESS like the name strings, and it is separate from
        ''' PRIMARYBUSINESS_WEBADDRESS.
        ''' </summary>
        Public Property WEBADDRESS As String
            Get
                Return Me._WEBADDRESS
            End Get
            Set(ByVal value As String)
                Me._WEBADDRESS = value
            End Set
        End Property

        Private _INDUSTRYCODEID As Global.System.Guid?
        ''' <summary>
        ''' A Guid? under INDUSTRYCODEID. It is a different member from
        ''' PRIMARYBUSINESS_INDUSTRYCODEID, and neither is copied into the other on load or save.
        ''' </summary>
        Public Property INDUSTRYCODEID As Global.System.Guid?
            Get
                Return Me._INDUSTRYCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._INDUSTRYCODEID = value
            End Set
        End Property

        Private _PARENTCORPID As Global.System.Guid?
        ''' <summary>
        ''' Loaded and saved under PARENTCORPID. The class does not compare it with the record's own
        ''' ID or with PRIMARYBUSINESS_PARENTCORPID, so any Guid assigned is kept and sent.
        ''' </summary>
        Public Property PARENTCORPID As Global.System.Guid?
            Get
                Return Me._PARENTCORPID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PARENTCORPID = value
            End Set
        End Property

        ''' <summary>
        ''' Integer? fields are loaded from either text or a boxed Integer. An unset value goes to
        ''' save as Nothing.
        ''' </summary>
        Private _NUMEMPLOYEES As Global.System.Nullable(Of Integer)
        ''' <summary>
        ''' The setter has no range check, so a negative count assigned here is stored and sent as
        ''' given.
        ''' </summary>
        Public Property NUMEMPLOYEES As Global.System.Nullable(Of Integer)
            Get
                Return Me._NUMEMPLOYEES
            End Get
            Set(ByVal value As Global.System.Nullable(Of Integer))
                Me._NUMEMPLOYEES = value
            End Set
        End Property

        Private _NUMSUBSIDIARIES As Global.System.Nullable(Of Integer)
        ''' <summary>
        ''' Follows the same rules as NUMEMPLOYEES under its own key. The two counts are not checked
        ''' against each other, so 3 employees with 40 subsidiaries is kept as given.
        ''' </summary>
        Public Property NUMSUBSIDIARIES As Global.System.Nullable(Of Integer)
            Get
                Return Me._NUMSUBSIDIARIES
            End Get
            Set(ByVal value As Global.System.Nullable(Of Integer))
                Me._NUMSUBSIDIARIES = value
            End Set
        End Property

        ''' <summary>
        ''' The ADDRESS_ members describe one address for the row. Each is loaded and saved on its
        ''' own, and nothing here requires them to be filled together.
        ''' </summary>
        Private _ADDRESS_ADDRESSTYPECODEID As Global.System.Guid?
        ''' <summary>
        ''' The first member of the ADDRESS_ group. It is read from a Guid under
        ''' ADDRESS_ADDRESSTYPECODEID and saved under the same key whether or not any other ADDRESS_
        ''' member is set, so a type with no address text still goes out.
        ''' </summary>
        Public Property ADDRESS_ADDRESSTYPECODEID As Global.System.Guid?
            Get
                Return Me._ADDRESS_ADDRESSTYPECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._ADDRESS_ADDRESSTYPECODEID = value
            End Set
        End Property

        Private _ADDRESS_COUNTRYID As Global.System.Guid?
        ''' <summary>
        ''' Not checked against ADDRESS_STATEID or ADDRESS_POSTCODE here. A country and a state that
        ''' do not belong together are both kept and sent.
        ''' </summary>
        Public Property ADDRESS_COUNTRYID As Global.System.Guid?
            Get
                Return Me._ADDRESS_COUNTRYID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._ADDRESS_COUNTRYID = value
            End Set
        End Property

        Private _ADDRESS_ADDRESSBLOCK As String
        ''' <summary>
        ''' Free text passed through as given. The class does not split it, count its lines or check
        ''' its length.
        ''' </summary>
        Public Property ADDRESS_ADDRESSBLOCK As String
            Get
                Return Me._ADDRESS_ADDRESSBLOCK
            End Get
            Set(ByVal value As String)
                Me._ADDRESS_ADDRESSBLOCK = value
            End Set
        End Property

        Private _ADDRESS_CITY As String
        ''' <summary>
        ''' A plain string under ADDRESS_CITY. Nothing here derives it from ADDRESS_POSTCODE or
        ''' ADDRESS_STATEID, or fills either of those from it.
        ''' </summary>
        Public Property ADDRESS_CITY As String
            Get
                Return Me._ADDRESS_CITY
            End Get
            Set(ByVal value As String)
                Me._ADDRESS_CITY = value
            End Set
        End Property

        Private _ADDRESS_STATEID As Global.System.Guid?
        ''' <summary>
        ''' A Guid? under ADDRESS_STATEID, independent of the city and post code members. None of
        ''' the three is filled from the others.
        ''' </summary>
        Public Property ADDRESS_STATEID As Global.System.Guid?
            Get
                Return Me._ADDRESS_STATEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._ADDRESS_STATEID = value
            End Set
        End Property

        Private _ADDRESS_POSTCODE As String
        ''' <summary>
        ''' Held as a string, so a post code such as "01234" keeps its leading zero through load and
        ''' save. Letters and spaces are also kept as typed.
        ''' </summary>
        Public Property ADDRESS_POSTCODE As String
            Get
                Return Me._ADDRESS_POSTCODE
            End Get
            Set(ByVal value As String)
                Me._ADDRESS_POSTCODE = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean? gives three states: Nothing when never loaded or set, or True/False after a
        ''' successful read.
        ''' </summary>
        Private _ADDRESS_DONOTMAIL As Global.System.Nullable(Of Boolean)
        ''' <summary>
        ''' Read and written under ADDRESS_DONOTMAIL only. PRIMARYBUSINESS_ADDRESS_DONOTMAIL is a
        ''' separate flag, and setting one leaves the other unchanged.
        ''' </summary>
        Public Property ADDRESS_DONOTMAIL As Global.System.Nullable(Of Boolean)
            Get
                Return Me._ADDRESS_DONOTMAIL
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._ADDRESS_DONOTMAIL = value
            End Set
        End Property

        Private _ADDRESS_COUNTYCODEID As Global.System.Guid?
        ''' <summary>
        ''' A Guid? under ADDRESS_COUNTYCODEID. The class keeps no link between it and
        ''' ADDRESS_STATEID or ADDRESS_COUNTRYID.
        ''' </summary>
        Public Property ADDRESS_COUNTYCODEID As Global.System.Guid?
            Get
                Return Me._ADDRESS_COUNTYCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._ADDRESS_COUNTYCODEID = value
            End Set
        End Property

        Private _ADDRESS_OMITFROMVALIDATION As Global.System.Nullable(Of Boolean)
        ''' <summary>
        ''' A Boolean? like ADDRESS_DONOTMAIL. Its setter has no side effect, so setting it does not
        ''' clear ADDRESS_VALIDATIONMESSAGE, ADDRESS_LASTVALIDATIONATTEMPTDATE or
        ''' ADDRESS_CERTIFICATIONDATA.
        ''' </summary>
        Public Property ADDRESS_OMITFROMVALIDATION As Global.System.Nullable(Of Boolean)
            Get
                Return Me._ADDRESS_OMITFROMVALIDATION
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._ADDRESS_OMITFROMVALIDATION = value
            End Set
        End Property

        Private _ADDRESS_CONGRESSIONALDISTRICTCODEID As Global.System.Guid?
        ''' <summary>
        ''' The first of four district and precinct code IDs for the address. Each has its own key
        ''' and is read and written on its own, so any subset of the four can be sent.
        ''' </summary>
        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As Global.System.Guid?
            Get
                Return Me._ADDRESS_CONGRESSIONALDISTRICTCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._ADDRESS_CONGRESSIONALDISTRICTCODEID = value
            End Set
        End Property

        Private _ADDRESS_STATEHOUSEDISTRICTCODEID As Global.System.Guid?
        ''' <summary>
        ''' Independent of ADDRESS_CONGRESSIONALDISTRICTCODEID and
        ''' ADDRESS_STATESENATEDISTRICTCODEID. Setting one leaves the others as they were.
        ''' </summary>
        Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As Global.System.Guid?
            Get
                Return Me._ADDRESS_STATEHOUSEDISTRICTCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._ADDRESS_STATEHOUSEDISTRICTCODEID = value
            End Set
        End Property

        Private _ADDRESS_STATESENATEDISTRICTCODEID As Global.System.Guid?
        ''' <summary>
        ''' Saved under ADDRESS_STATESENATEDISTRICTCODEID. When unset it boxes to Nothing, like the
        ''' other district IDs.
        ''' </summary>
        Public Property ADDRESS_STATESENATEDISTRICTCODEID As Global.System.Guid?
            Get
                Return Me._ADDRESS_STATESENATEDISTRICTCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._ADDRESS_STATESENATEDISTRICTCODEID = value
            End Set
        End Property

        Private _ADDRESS_LOCALPRECINCTCODEID As Global.System.Guid?
        ''' <summary>
        ''' The last of the four district and precinct IDs, loaded and saved on its own like the
        ''' other three.
        ''' </summary>
        Public Property ADDRESS_LOCALPRECINCTCODEID As Global.System.Guid?
            Get
                Return Me._ADDRESS_LOCALPRECINCTCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._ADDRESS_LOCALPRECINCTCODEID = value
            End Set
        End Property

        Private _ADDRESS_INFOSOURCECODEID As Global.System.Guid?
        ''' <summary>
        ''' A Guid? under ADDRESS_INFOSOURCECODEID, stored and sent without any check against the
        ''' other address members.
        ''' </summary>
        Public Property ADDRESS_INFOSOURCECODEID As Global.System.Guid?
            Get
                Return Me._ADDRESS_INFOSOURCECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._ADDRESS_INFOSOURCECODEID = value
            End Set
        End Property

        Private _ADDRESS_REGIONCODEID As Global.System.Guid?
        ''' <summary>
        ''' A Guid? under ADDRESS_REGIONCODEID. It is not derived from the state or county members
        ''' here.
        ''' </summary>
        Public Property ADDRESS_REGIONCODEID As Global.System.Guid?
            Get
                Return Me._ADDRESS_REGIONCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._ADDRESS_REGIONCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' A plain Date?, read through TryGetValueForPropertyAssignment. It is saved as a Date, not
        ''' as a storage string.
        ''' </summary>
        Private _ADDRESS_LASTVALIDATIONATTEMPTDATE As Global.System.Nullable(Of Date)
        ''' <summary>
        ''' The Date it holds keeps whatever time part and Kind it was given. The class neither
        ''' strips nor converts them before saving.
        ''' </summary>
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As Global.System.Nullable(Of Date)
            Get
                Return Me._ADDRESS_LASTVALIDATIONATTEMPTDATE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Date))
                Me._ADDRESS_LASTVALIDATIONATTEMPTDATE = value
            End Set
        End Property

        Private _ADDRESS_VALIDATIONMESSAGE As String
        ''' <summary>
        ''' Free text, stored and sent as given. The setters here have no side effects, so changing
        ''' an address field does not clear this message.
        ''' </summary>
        Public Property ADDRESS_VALIDATIONMESSAGE As String
            Get
                Return Me._ADDRESS_VALIDATIONMESSAGE
            End Get
            Set(ByVal value As String)
                Me._ADDRESS_VALIDATIONMESSAGE = value
            End Set
        End Property

        Private _ADDRESS_CERTIFICATIONDATA As Global.System.Nullable(Of Integer)
        ''' <summary>
        ''' An Integer? loaded through the text-or-object path. Any integer, negative ones included,
        ''' is kept. When unset it reaches save as Nothing.
        ''' </summary>
        Public Property ADDRESS_CERTIFICATIONDATA As Global.System.Nullable(Of Integer)
            Get
                Return Me._ADDRESS_CERTIFICATIONDATA
            End Get
            Set(ByVal value As Global.System.Nullable(Of Integer))
                Me._ADDRESS_CERTIFICATIONDATA = value
            End Set
        End Property

        ''' <summary>
        ''' A public field, not a property, so anything that lists properties will not see it. It
        ''' stays Nothing until loaded or assigned. Nothing and a zero-length array differ on save:
        ''' Nothing is passed as Nothing, while an empty array is sent as an empty list of items.
        ''' </summary>
        Public PHONES As ConstituentBatchRowEditForm9Data.PHONES_DATAITEM()

        Private _EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Guid?
        ''' <summary>
        ''' The type code for the row's single email address. It is stored apart from the address
        ''' text, so either can be set and sent without the other.
        ''' </summary>
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Guid?
            Get
                Return Me._EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property

        Private _EMAILADDRESS_EMAILADDRESS As String
        ''' <summary>
        ''' The email text is not checked for format, so "a@b" and an empty string are both stored
        ''' and sent. It is separate from the spouse and primary business email members.
        ''' </summary>
        Public Property EMAILADDRESS_EMAILADDRESS As String
            Get
                Return Me._EMAILADDRESS_EMAILADDRESS
            End Get
            Set(ByVal value As String)
                Me._EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property

        Private _CUSTOMIDENTIFIER As String
        ''' <summary>
        ''' A free-text identifier under CUSTOMIDENTIFIER. This class keeps no uniqueness or format
        ''' rule for it.
        ''' </summary>
        Public Property CUSTOMIDENTIFIER As String
            Get
                Return Me._CUSTOMIDENTIFIER
            End Get
            Set(ByVal value As String)
                Me._CUSTOMIDENTIFIER = value
            End Set
        End Property

        Private _SEQUENCE As Global.System.Nullable(Of Integer)
        ''' <summary>
        ''' An Integer? read through the text-or-object path. It belongs to the row and has no tie
        ''' to the SEQUENCE members inside PHONES_DATAITEM and CONSTITUENCY_DATAITEM, which are read
        ''' from their own keys inside each child item.
        ''' </summary>
        Public Property SEQUENCE As Global.System.Nullable(Of Integer)
            Get
                Return Me._SEQUENCE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Integer))
                Me._SEQUENCE = value
            End Set
        End Property

        Private _ADDRESS_CART As String
        ''' <summary>
        ''' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT are held as strings and passed through
        ''' unchanged, so leading zeros or padding in them survive a load and save.
        ''' </summary>
        Public Property ADDRESS_CART As String
            Get
                Return Me._ADDRESS_CART
            End Get
            Set(ByVal value As String)
                Me._ADDRESS_CART = value
            End Set
        End Property

        Private _ADDRESS_DPC As String
        ''' <summary>
        ''' A string under ADDRESS_DPC, loaded and saved like ADDRESS_CART.
        ''' </summary>
        Public Property ADDRESS_DPC As String
            Get
                Return Me._ADDRESS_DPC
            End Get
            Set(ByVal value As String)
                Me._ADDRESS_DPC = value
            End Set
        End Property

        Private _ADDRESS_LOT As String
        ''' <summary>
        ''' A string under ADDRESS_LOT, loaded and saved like ADDRESS_CART.
        ''' </summary>
        Public Property ADDRESS_LOT As String
            Get
                Return Me._ADDRESS_LOT
            End Get
            Set(ByVal value As String)
                Me._ADDRESS_LOT = value
            End Set
        End Property

        ''' <summary>
        ''' MonthDay fields are loaded from either text, through DataListStringValueToMonthDay, or a
        ''' MonthDay object. They are saved as ToStorageString() text.
        ''' </summary>
        Private _ADDRESS_STARTDATE As Global.Eltelix.DorveTec.MonthDay
        ''' <summary>
        ''' The setter stores the MonthDay without any check. BuildDataFormItemForSave later calls
        ''' ToStorageString() on exactly the value held here.
        ''' </summary>
        Public Property ADDRESS_STARTDATE As Global.Eltelix.DorveTec.MonthDay
            Get
                Return Me._ADDRESS_STARTDATE
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.MonthDay)
                Me._ADDRESS_STARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Loaded and saved like ADDRESS_STARTDATE. The two are not compared here, so an end before
        ''' the start is passed on as given.
        ''' </summary>
        Private _ADDRESS_ENDDATE As Global.Eltelix.DorveTec.MonthDay
        ''' <summary>
        ''' Also independent of ADDRESS_HISTORICALSTARTDATE, which is a Date? rather than a
        ''' MonthDay. The three address dates use two types and two save forms.
        ''' </summary>
        Public Property ADDRESS_ENDDATE As Global.Eltelix.DorveTec.MonthDay
            Get
                Return Me._ADDRESS_ENDDATE
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.MonthDay)
                Me._ADDRESS_ENDDATE = value
            End Set
        End Property

        Private _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As Global.System.Guid?
        ''' <summary>
        ''' The addressee and the salutation each take a name format type code ID and a function ID.
        ''' The class stores the four as separate Guid? members and sends each one that is set, even
        ''' when its partner is unset.
        ''' </summary>
        Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As Global.System.Guid?
            Get
                Return Me._PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = value
            End Set
        End Property

        Private _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As Global.System.Guid?
        ''' <summary>
        ''' The function ID for the addressee. It is independent of
        ''' PRIMARYADDRESSEE_NAMEFORMATTYPECODEID and is saved under its own key.
        ''' </summary>
        Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As Global.System.Guid?
            Get
                Return Me._PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = value
            End Set
        End Property

        Private _PRIMARYSALUTATION_NAMEFORMATTYPECODEID As Global.System.Guid?
        ''' <summary>
        ''' The type code ID for the salutation. It is separate from the addressee pair above, and
        ''' none of them is copied into another.
        ''' </summary>
        Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As Global.System.Guid?
            Get
                Return Me._PRIMARYSALUTATION_NAMEFORMATTYPECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYSALUTATION_NAMEFORMATTYPECODEID = value
            End Set
        End Property

        Private _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As Global.System.Guid?
        ''' <summary>
        ''' The function ID for the salutation, loaded and saved under its own key.
        ''' </summary>
        Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As Global.System.Guid?
            Get
                Return Me._PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = value
            End Set
        End Property

        Private _ISDECEASED As Global.System.Nullable(Of Boolean)
        ''' <summary>
        ''' Read and written under ISDECEASED only. Its setter has no side effect on DECEASEDDATE or
        ''' any other member.
        ''' </summary>
        Public Property ISDECEASED As Global.System.Nullable(Of Boolean)
            Get
                Return Me._ISDECEASED
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._ISDECEASED = value
            End Set
        End Property

        ''' <summary>
        ''' Kept separately from ISDECEASED; this class does not tie them together. A date with
        ''' ISDECEASED False or Nothing is kept and saved as given.
        ''' </summary>
        Private _DECEASEDDATE As Global.Eltelix.DorveTec.FuzzyDate
        ''' <summary>
        ''' The setter stores the FuzzyDate as given. It is not compared with BIRTHDATE here, so a
        ''' deceased date earlier than the birth date is kept.
        ''' </summary>
        Public Property DECEASEDDATE As Global.Eltelix.DorveTec.FuzzyDate
            Get
                Return Me._DECEASEDDATE
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                Me._DECEASEDDATE = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As Global.System.Guid?
        ''' <summary>
        ''' The first of the flat EDUCATIONALHISTORY_ members, which describe one education record
        ''' on the row. Each has its own key and is loaded and saved on its own. Nothing here
        ''' requires an institution before the other education fields are sent.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As Global.System.Guid?
            Get
                Return Me._EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_ISPRIMARYRECORD As Global.System.Nullable(Of Boolean)
        ''' <summary>
        ''' A Boolean? for the education record. False and Nothing stay distinct: a False read from
        ''' the item is sent back as False, while an unset value reaches save as Nothing.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As Global.System.Nullable(Of Boolean)
            Get
                Return Me._EDUCATIONALHISTORY_ISPRIMARYRECORD
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._EDUCATIONALHISTORY_ISPRIMARYRECORD = value
            End Set
        End Property

        ''' <summary>
        ''' Holds None (0) until set and is always written on save.
        ''' </summary>
        Private _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
        ''' <summary>
        ''' A pass-through with no range check. The status is not tied to
        ''' EDUCATIONALHISTORY_DATEGRADUATED, so Graduated with no graduation date, or a graduation
        ''' date with Currently_Attending, is kept as given.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
            Get
                Return Me._EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
            End Get
            Set(ByVal value As ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
                Me._EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_CLASSOF As Global.System.Nullable(Of Integer)
        ''' <summary>
        ''' An Integer? with no range check, so a class year of 0 or 99 is kept. It is separate from
        ''' EDUCATIONALHISTORY_PREFERREDCLASSYEAR, and neither is copied into the other.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_CLASSOF As Global.System.Nullable(Of Integer)
            Get
                Return Me._EDUCATIONALHISTORY_CLASSOF
            End Get
            Set(ByVal value As Global.System.Nullable(Of Integer))
                Me._EDUCATIONALHISTORY_CLASSOF = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As Global.System.Guid?
        ''' <summary>
        ''' A Guid? under EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID. It is independent of
        ''' EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID, and both can be set at once.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As Global.System.Guid?
            Get
                Return Me._EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_STARTDATE As Global.Eltelix.DorveTec.FuzzyDate
        ''' <summary>
        ''' A FuzzyDate loaded through the text-or-object path and saved with ToStorageString(). It
        ''' is not compared with EDUCATIONALHISTORY_DATEGRADUATED or EDUCATIONALHISTORY_DATELEFT.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_STARTDATE As Global.Eltelix.DorveTec.FuzzyDate
            Get
                Return Me._EDUCATIONALHISTORY_STARTDATE
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                Me._EDUCATIONALHISTORY_STARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' The SPOUSE_ members are flat fields for a spouse on the same row. SPOUSEID and the
        ''' spouse name fields are all loaded and sent together; nothing here chooses between them.
        ''' </summary>
        Private _SPOUSEID As Global.System.Guid?
        ''' <summary>
        ''' Reading SPOUSEID does not clear the SPOUSE_ name fields, and setting a name does not
        ''' clear SPOUSEID.
        ''' </summary>
        Public Property SPOUSEID As Global.System.Guid?
            Get
                Return Me._SPOUSEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._SPOUSEID = value
            End Set
        End Property

        Private _SPOUSE_RELATIONSHIPTYPECODEID As Global.System.Guid?
        ''' <summary>
        ''' SPOUSE_RELATIONSHIPTYPECODEID and SPOUSE_RECIPROCALTYPECODEID are separate Guid?
        ''' members. The class does not derive one from the other, so each is sent only if it was
        ''' itself loaded or set.
        ''' </summary>
        Public Property SPOUSE_RELATIONSHIPTYPECODEID As Global.System.Guid?
            Get
                Return Me._SPOUSE_RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._SPOUSE_RELATIONSHIPTYPECODEID = value
            End Set
        End Property

        Private _SPOUSE_RECIPROCALTYPECODEID As Global.System.Guid?
        ''' <summary>
        ''' The reciprocal code for the spouse link. It is loaded and saved under its own key, with
        ''' no check against SPOUSE_RELATIONSHIPTYPECODEID.
        ''' </summary>
        Public Property SPOUSE_RECIPROCALTYPECODEID As Global.System.Guid?
            Get
                Return Me._SPOUSE_RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._SPOUSE_RECIPROCALTYPECODEID = value
            End Set
        End Property

        Private _SPOUSE_KEYNAME As String
        ''' <summary>
        ''' The spouse strings follow the same rules as the constituent's: they are read as strings,
        ''' sent as given, and Nothing is kept apart from an empty string.
        ''' </summary>
        Public Property SPOUSE_KEYNAME As String
            Get
                Return Me._SPOUSE_KEYNAME
            End Get
            Set(ByVal value As String)
                Me._SPOUSE_KEYNAME = value
            End Set
        End Property

        Private _SPOUSE_FIRSTNAME As String
        ''' <summary>
        ''' A string under SPOUSE_FIRSTNAME. It is not filled from FIRSTNAME or any other member.
        ''' </summary>
        Public Property SPOUSE_FIRSTNAME As String
            Get
                Return Me._SPOUSE_FIRSTNAME
            End Get
            Set(ByVal value As String)
                Me._SPOUSE_FIRSTNAME = value
            End Set
        End Property

        Private _SPOUSE_MIDDLENAME As String
        ''' <summary>
        ''' A string under SPOUSE_MIDDLENAME, loaded and saved like SPOUSE_FIRSTNAME.
        ''' </summary>
        Public Property SPOUSE_MIDDLENAME As String
            Get
                Return Me._SPOUSE_MIDDLENAME
            End Get
            Set(ByVal value As String)
                Me._SPOUSE_MIDDLENAME = value
            End Set
        End Property

        Private _SPOUSE_MAIDENNAME As String
        ''' <summary>
        ''' A string under SPOUSE_MAIDENNAME. It is kept whatever SPOUSE_GENDERCODE holds.
        ''' </summary>
        Public Property SPOUSE_MAIDENNAME As String
            Get
                Return Me._SPOUSE_MAIDENNAME
            End Get
            Set(ByVal value As String)
                Me._SPOUSE_MAIDENNAME = value
            End Set
        End Property

        Private _SPOUSE_NICKNAME As String
        ''' <summary>
        ''' A string under SPOUSE_NICKNAME, loaded and saved like the other spouse name strings.
        ''' </summary>
        Public Property SPOUSE_NICKNAME As String
            Get
                Return Me._SPOUSE_NICKNAME
            End Get
            Set(ByVal value As String)
                Me._SPOUSE_NICKNAME = value
            End Set
        End Property

        Private _SPOUSE_TITLECODEID As Global.System.Guid?
        ''' <summary>
        ''' A Guid? under SPOUSE_TITLECODEID. It is separate from TITLECODEID, and a load sets it
        ''' only when its own key is present.
        ''' </summary>
        Public Property SPOUSE_TITLECODEID As Global.System.Guid?
            Get
                Return Me._SPOUSE_TITLECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._SPOUSE_TITLECODEID = value
            End Set
        End Property

        Private _SPOUSE_SUFFIXCODEID As Global.System.Guid?
        ''' <summary>
        ''' A Guid? under SPOUSE_SUFFIXCODEID, independent of SPOUSE_TITLECODEID and SUFFIXCODEID.
        ''' </summary>
        Public Property SPOUSE_SUFFIXCODEID As Global.System.Guid?
            Get
                Return Me._SPOUSE_SUFFIXCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._SPOUSE_SUFFIXCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Uses SPOUSE_GENDERCODEVALUES, not GENDERCODEVALUES. It holds Unknown (0) until set and
        ''' is always written on save.
        ''' </summary>
        Private _SPOUSE_GENDERCODE As ConstituentBatchRowEditForm9Data.SPOUSE_GENDERCODEVALUES
        ''' <summary>
        ''' A pass-through with no range check, like GENDERCODE. It is independent of GENDERCODE,
        ''' and the two are never compared or copied here.
        ''' </summary>
        Public Property SPOUSE_GENDERCODE As ConstituentBatchRowEditForm9Data.SPOUSE_GENDERCODEVALUES
            Get
                Return Me._SPOUSE_GENDERCODE
            End Get
            Set(ByVal value As ConstituentBatchRowEditForm9Data.SPOUSE_GENDERCODEVALUES)
                Me._SPOUSE_GENDERCODE = value
            End Set
        End Property

        Private _SPOUSE_BIRTHDATE As Global.Eltelix.DorveTec.FuzzyDate
        ''' <summary>
        ''' A FuzzyDate under SPOUSE_BIRTHDATE, kept apart from BIRTHDATE. The setter stores it as
        ''' given, with no ordering check.
        ''' </summary>
        Public Property SPOUSE_BIRTHDATE As Global.Eltelix.DorveTec.FuzzyDate
            Get
                Return Me._SPOUSE_BIRTHDATE
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                Me._SPOUSE_BIRTHDATE = value
            End Set
        End Property

        Private _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Guid?
        ''' <summary>
        ''' The type code for the spouse email. It is independent of
        ''' EMAILADDRESS_EMAILADDRESSTYPECODEID and is saved under its own key.
        ''' </summary>
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Guid?
            Get
                Return Me._SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property

        Private _SPOUSE_EMAILADDRESS_EMAILADDRESS As String
        ''' <summary>
        ''' The spouse email text, sent as given. Nothing here copies the constituent's email into
        ''' it, whatever SPOUSE_COPY_EMAILADDRESS holds.
        ''' </summary>
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As String
            Get
                Return Me._SPOUSE_EMAILADDRESS_EMAILADDRESS
            End Get
            Set(ByVal value As String)
                Me._SPOUSE_EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' The three SPOUSE_COPY_ flags are Boolean?. Nothing is distinct from False and is what
        ''' goes out when a flag was never set.
        ''' </summary>
        Private _SPOUSE_COPY_ADDRESS As Global.System.Nullable(Of Boolean)
        ''' <summary>
        ''' This class only carries the flag. It copies no address into any spouse field itself.
        ''' </summary>
        Public Property SPOUSE_COPY_ADDRESS As Global.System.Nullable(Of Boolean)
            Get
                Return Me._SPOUSE_COPY_ADDRESS
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._SPOUSE_COPY_ADDRESS = value
            End Set
        End Property

        Private _SPOUSE_COPY_PHONENUMBER As Global.System.Nullable(Of Boolean)
        ''' <summary>
        ''' Carries only the phone copy flag. PHONES is not read or changed when this is set.
        ''' </summary>
        Public Property SPOUSE_COPY_PHONENUMBER As Global.System.Nullable(Of Boolean)
            Get
                Return Me._SPOUSE_COPY_PHONENUMBER
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._SPOUSE_COPY_PHONENUMBER = value
            End Set
        End Property

        Private _SPOUSE_COPY_EMAILADDRESS As Global.System.Nullable(Of Boolean)
        ''' <summary>
        ''' Carries only the email copy flag. SPOUSE_EMAILADDRESS_EMAILADDRESS is not filled from
        ''' EMAILADDRESS_EMAILADDRESS here.
        ''' </summary>
        Public Property SPOUSE_COPY_EMAILADDRESS As Global.System.Nullable(Of Boolean)
            Get
                Return Me._SPOUSE_COPY_EMAILADDRESS
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._SPOUSE_COPY_EMAILADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' The PRIMARYBUSINESS_ members are flat fields for the primary business on the same row.
        ''' Each is loaded and saved on its own.
        ''' </summary>
        Private _PRIMARYBUSINESSID As Global.System.Guid?
        ''' <summary>
        ''' As with SPOUSEID, loading or setting the business ID leaves the PRIMARYBUSINESS_ detail
        ''' fields as they were, and changing a detail field leaves the ID as it was.
        ''' </summary>
        Public Property PRIMARYBUSINESSID As Global.System.Guid?
            Get
                Return Me._PRIMARYBUSINESSID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYBUSINESSID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As Global.System.Guid?
        ''' <summary>
        ''' The relationship code for the business link. It is separate from
        ''' SPOUSE_RELATIONSHIPTYPECODEID and from PRIMARYBUSINESS_RECIPROCALTYPECODEID.
        ''' </summary>
        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As Global.System.Guid?
            Get
                Return Me._PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_RECIPROCALTYPECODEID As Global.System.Guid?
        ''' <summary>
        ''' The reciprocal code for the business link. It is loaded and saved on its own and is
        ''' never derived from the relationship code.
        ''' </summary>
        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As Global.System.Guid?
            Get
                Return Me._PRIMARYBUSINESS_RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYBUSINESS_RECIPROCALTYPECODEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_KEYNAME As String
        ''' <summary>
        ''' The business key name, a plain string sent as given. It is separate from the row's own
        ''' KEYNAME.
        ''' </summary>
        Public Property PRIMARYBUSINESS_KEYNAME As String
            Get
                Return Me._PRIMARYBUSINESS_KEYNAME
            End Get
            Set(ByVal value As String)
                Me._PRIMARYBUSINESS_KEYNAME = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_PHONE_PHONETYPECODEID As Global.System.Guid?
        ''' <summary>
        ''' The business has one flat phone pair here, unlike the row's PHONES array. The type code
        ''' and the number are loaded and saved separately.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As Global.System.Guid?
            Get
                Return Me._PRIMARYBUSINESS_PHONE_PHONETYPECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYBUSINESS_PHONE_PHONETYPECODEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_PHONE_NUMBER As String
        ''' <summary>
        ''' The business phone number as text. Separators and spaces pass through unchanged, and it
        ''' never becomes an entry in PHONES.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PHONE_NUMBER As String
            Get
                Return Me._PRIMARYBUSINESS_PHONE_NUMBER
            End Get
            Set(ByVal value As String)
                Me._PRIMARYBUSINESS_PHONE_NUMBER = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Guid?
        ''' <summary>
        ''' The type code for the business email, stored apart from the email text below.
        ''' </summary>
        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Guid?
            Get
                Return Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As String
        ''' <summary>
        ''' The business email text, with no format check. It is separate from both the row's and
        ''' the spouse's email members.
        ''' </summary>
        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As String
            Get
                Return Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
            End Get
            Set(ByVal value As String)
                Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As Global.System.Guid?
        ''' <summary>
        ''' The PRIMARYBUSINESS_ADDRESS_ members mirror part of the row's ADDRESS_ group for a
        ''' second address. The set is smaller: there are no county, district, validation or
        ''' MonthDay date members for it here.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As Global.System.Guid?
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_COUNTRYID As Global.System.Guid?
        ''' <summary>
        ''' A Guid? under PRIMARYBUSINESS_ADDRESS_COUNTRYID, not checked against the business state.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As Global.System.Guid?
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_COUNTRYID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYBUSINESS_ADDRESS_COUNTRYID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As String
        ''' <summary>
        ''' Free text for the business address, passed through without splitting or a length check.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As String
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
            End Get
            Set(ByVal value As String)
                Me._PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_CITY As String
        ''' <summary>
        ''' A plain string for the business city, loaded and saved on its own key.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_CITY As String
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_CITY
            End Get
            Set(ByVal value As String)
                Me._PRIMARYBUSINESS_ADDRESS_CITY = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_STATEID As Global.System.Guid?
        ''' <summary>
        ''' A Guid? for the business state, independent of the business city and post code.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_STATEID As Global.System.Guid?
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_STATEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYBUSINESS_ADDRESS_STATEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_POSTCODE As String
        ''' <summary>
        ''' Held as a string, so leading zeros in a business post code survive load and save.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As String
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_POSTCODE
            End Get
            Set(ByVal value As String)
                Me._PRIMARYBUSINESS_ADDRESS_POSTCODE = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_CART As String
        ''' <summary>
        ''' Business address strings such as this one, PRIMARYBUSINESS_ADDRESS_DPC and
        ''' PRIMARYBUSINESS_ADDRESS_LOT are passed through unchanged, like their ADDRESS_
        ''' counterparts.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_CART As String
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_CART
            End Get
            Set(ByVal value As String)
                Me._PRIMARYBUSINESS_ADDRESS_CART = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_DPC As String
        ''' <summary>
        ''' A string under PRIMARYBUSINESS_ADDRESS_DPC, loaded and saved like
        ''' PRIMARYBUSINESS_ADDRESS_CART.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_DPC As String
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_DPC
            End Get
            Set(ByVal value As String)
                Me._PRIMARYBUSINESS_ADDRESS_DPC = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_LOT As String
        ''' <summary>
        ''' A string under PRIMARYBUSINESS_ADDRESS_LOT, loaded and saved like
        ''' PRIMARYBUSINESS_ADDRESS_CART.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_LOT As String
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_LOT
            End Get
            Set(ByVal value As String)
                Me._PRIMARYBUSINESS_ADDRESS_LOT = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_DONOTMAIL As Global.System.Nullable(Of Boolean)
        ''' <summary>
        ''' A Boolean? for the business address. A successful read makes it True or False, and it is
        ''' sent as Nothing only if it was never read or set.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As Global.System.Nullable(Of Boolean)
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_DONOTMAIL
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._PRIMARYBUSINESS_ADDRESS_DONOTMAIL = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_INDUSTRYCODEID As Global.System.Guid?
        ''' <summary>
        ''' The business industry code. It is independent of the row's INDUSTRYCODEID, so the two
        ''' can differ.
        ''' </summary>
        Public Property PRIMARYBUSINESS_INDUSTRYCODEID As Global.System.Guid?
            Get
                Return Me._PRIMARYBUSINESS_INDUSTRYCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYBUSINESS_INDUSTRYCODEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_NUMEMPLOYEES As Global.System.Nullable(Of Integer)
        ''' <summary>
        ''' An Integer? read from text or a boxed Integer. It has no range check and is separate
        ''' from NUMEMPLOYEES.
        ''' </summary>
        Public Property PRIMARYBUSINESS_NUMEMPLOYEES As Global.System.Nullable(Of Integer)
            Get
                Return Me._PRIMARYBUSINESS_NUMEMPLOYEES
            End Get
            Set(ByVal value As Global.System.Nullable(Of Integer))
                Me._PRIMARYBUSINESS_NUMEMPLOYEES = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_NUMSUBSIDIARIES As Global.System.Nullable(Of Integer)
        ''' <summary>
        ''' An Integer? read from text or a boxed Integer. It has no range check and is separate
        ''' from NUMSUBSIDIARIES.
        ''' </summary>
        Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As Global.System.Nullable(Of Integer)
            Get
                Return Me._PRIMARYBUSINESS_NUMSUBSIDIARIES
            End Get
            Set(ByVal value As Global.System.Nullable(Of Integer))
                Me._PRIMARYBUSINESS_NUMSUBSIDIARIES = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_WEBADDRESS As String
        ''' <summary>
        ''' Free text for the business web address, not checked for format.
        ''' </summary>
        Public Property PRIMARYBUSINESS_WEBADDRESS As String
            Get
                Return Me._PRIMARYBUSINESS_WEBADDRESS
            End Get
            Set(ByVal value As String)
                Me._PRIMARYBUSINESS_WEBADDRESS = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_PARENTCORPID As Global.System.Guid?
        ''' <summary>
        ''' The business parent corporation ID, stored and sent with no check against PARENTCORPID
        ''' or PRIMARYBUSINESSID.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PARENTCORPID As Global.System.Guid?
            Get
                Return Me._PRIMARYBUSINESS_PARENTCORPID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYBUSINESS_PARENTCORPID = value
            End Set
        End Property

        ''' <summary>
        ''' Public field with the same Nothing versus empty-array rule as PHONES. Each element must
        ''' be non-Nothing when saving.
        ''' </summary>
        Public CONSTITUENCY As ConstituentBatchRowEditForm9Data.CONSTITUENCY_DATAITEM()

        ''' <summary>
        ''' Public field with the same Nothing versus empty-array rule as PHONES.
        ''' </summary>
        Public INTEREST As ConstituentBatchRowEditForm9Data.INTEREST_DATAITEM()

        Private _CONSTIT_SECURITY_ATTRIBUTEID As Global.System.Guid?
        ''' <summary>
        ''' A Guid? under CONSTIT_SECURITY_ATTRIBUTEID. The class stores and sends it with no check
        ''' of its own.
        ''' </summary>
        Public Property CONSTIT_SECURITY_ATTRIBUTEID As Global.System.Guid?
            Get
                Return Me._CONSTIT_SECURITY_ATTRIBUTEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._CONSTIT_SECURITY_ATTRIBUTEID = value
            End Set
        End Property

        Private _GROUPTYPEID As Global.System.Guid?
        ''' <summary>
        ''' GROUPTYPEID, GROUPSTARTDATE, GROUPDESCRIPTION and GROUPMEMBERS are loaded and saved
        ''' independently of ISORGANIZATION. A group type is kept even when ISORGANIZATION holds
        ''' Individual.
        ''' </summary>
        Public Property GROUPTYPEID As Global.System.Guid?
            Get
                Return Me._GROUPTYPEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._GROUPTYPEID = value
            End Set
        End Property

        Private _GROUPSTARTDATE As Global.System.Nullable(Of Date)
        ''' <summary>
        ''' A plain Date?, read through TryGetValueForPropertyAssignment. It is sent as a Date
        ''' value, not as a storage string.
        ''' </summary>
        Public Property GROUPSTARTDATE As Global.System.Nullable(Of Date)
            Get
                Return Me._GROUPSTARTDATE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Date))
                Me._GROUPSTARTDATE = value
            End Set
        End Property

        Private _GROUPDESCRIPTION As String
        ''' <summary>
        ''' Free text for the group. It is not related to GROUPTYPEID here.
        ''' </summary>
        Public Property GROUPDESCRIPTION As String
            Get
                Return Me._GROUPDESCRIPTION
            End Get
            Set(ByVal value As String)
                Me._GROUPDESCRIPTION = value
            End Set
        End Property

        ''' <summary>
        ''' Public field with the same Nothing versus empty-array rule as PHONES. Elements have no
        ''' ID and are saved as CONSTITUENTID and ISPRIMARY only.
        ''' </summary>
        Public GROUPMEMBERS As ConstituentBatchRowEditForm9Data.GROUPMEMBERS_DATAITEM()

        ''' <summary>
        ''' Not linked to ADDRESS_DONOTMAIL in this class. A reason is kept and sent whatever the
        ''' flag holds.
        ''' </summary>
        Private _ADDRESS_DONOTMAILREASONCODEID As Global.System.Guid?
        ''' <summary>
        ''' Loaded from a Guid read under ADDRESS_DONOTMAILREASONCODEID. When unset it is sent as
        ''' Nothing.
        ''' </summary>
        Public Property ADDRESS_DONOTMAILREASONCODEID As Global.System.Guid?
            Get
                Return Me._ADDRESS_DONOTMAILREASONCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._ADDRESS_DONOTMAILREASONCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Not linked to PRIMARYBUSINESS_ADDRESS_DONOTMAIL in this class. A reason is kept and sent
        ''' whatever the flag holds.
        ''' </summary>
        Private _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As Global.System.Guid?
        ''' <summary>
        ''' Loaded from a Guid read under PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID. When unset
        ''' it is sent as Nothing.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As Global.System.Guid?
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As Global.System.Guid?
        ''' <summary>
        ''' The catalog program ID and the program code ID are separate members. The class does not
        ''' pick one over the other, so both can be set and sent together.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As Global.System.Guid?
            Get
                Return Me._EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As Global.System.Guid?
        ''' <summary>
        ''' The program code ID for the education record, independent of
        ''' EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As Global.System.Guid?
            Get
                Return Me._EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As Global.System.Guid?
        ''' <summary>
        ''' The catalog degree ID. It is separate from EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID,
        ''' and neither is copied into the other.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As Global.System.Guid?
            Get
                Return Me._EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As Global.System.Guid?
        ''' <summary>
        ''' The award code for the education record, loaded and saved under its own key.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As Global.System.Guid?
            Get
                Return Me._EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_PREFERREDCLASSYEAR As Global.System.Nullable(Of Integer)
        ''' <summary>
        ''' An Integer? read from text or a boxed Integer. It is not compared with
        ''' EDUCATIONALHISTORY_CLASSOF, so the two years can differ.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As Global.System.Nullable(Of Integer)
            Get
                Return Me._EDUCATIONALHISTORY_PREFERREDCLASSYEAR
            End Get
            Set(ByVal value As Global.System.Nullable(Of Integer))
                Me._EDUCATIONALHISTORY_PREFERREDCLASSYEAR = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As Global.System.Guid?
        ''' <summary>
        ''' The source code for the education record. It is kept apart from the source date below.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As Global.System.Guid?
            Get
                Return Me._EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As Global.Eltelix.DorveTec.FuzzyDate
        ''' <summary>
        ''' A FuzzyDate loaded through the text-or-object path and saved as its storage string.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As Global.Eltelix.DorveTec.FuzzyDate
            Get
                Return Me._EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                Me._EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_COMMENT As String
        ''' <summary>
        ''' Free text for the education record, sent as given.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_COMMENT As String
            Get
                Return Me._EDUCATIONALHISTORY_COMMENT
            End Get
            Set(ByVal value As String)
                Me._EDUCATIONALHISTORY_COMMENT = value
            End Set
        End Property

        ''' <summary>
        ''' Public field that is loaded and saved like PHONES. An empty array is sent as an empty
        ''' list, not as Nothing.
        ''' </summary>
        Public AFFILIATEDADDITIONALINFORMATION As ConstituentBatchRowEditForm9Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM()

        ''' <summary>
        ''' Public field that is loaded and saved like PHONES.
        ''' </summary>
        Public UNAFFILIATEDADDITIONALINFORMATION As ConstituentBatchRowEditForm9Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()

        ''' <summary>
        ''' Public field that is loaded and saved like PHONES. Each element's FuzzyDate fields are
        ''' converted to storage strings on save.
        ''' </summary>
        Public EDUCATIONALINVOLVEMENT As ConstituentBatchRowEditForm9Data.EDUCATIONALINVOLVEMENT_DATAITEM()

        Private _EDUCATIONALHISTORY_DATEGRADUATED As Global.Eltelix.DorveTec.FuzzyDate
        ''' <summary>
        ''' A FuzzyDate read through the text-or-object path. It has no tie to
        ''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_DATEGRADUATED As Global.Eltelix.DorveTec.FuzzyDate
            Get
                Return Me._EDUCATIONALHISTORY_DATEGRADUATED
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                Me._EDUCATIONALHISTORY_DATEGRADUATED = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_DATELEFT As Global.Eltelix.DorveTec.FuzzyDate
        ''' <summary>
        ''' A FuzzyDate, loaded and saved like EDUCATIONALHISTORY_DATEGRADUATED. It is not checked
        ''' against it.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_DATELEFT As Global.Eltelix.DorveTec.FuzzyDate
            Get
                Return Me._EDUCATIONALHISTORY_DATELEFT
            End Get
            Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                Me._EDUCATIONALHISTORY_DATELEFT = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_LEVELCODEID As Global.System.Guid?
        ''' <summary>
        ''' The level code for the education record, independent of the degree and award members.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_LEVELCODEID As Global.System.Guid?
            Get
                Return Me._EDUCATIONALHISTORY_LEVELCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._EDUCATIONALHISTORY_LEVELCODEID = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_REASONCODEID As Global.System.Guid?
        ''' <summary>
        ''' The reason code for the education record, stored and sent with no link to
        ''' EDUCATIONALHISTORY_DATELEFT.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_REASONCODEID As Global.System.Guid?
            Get
                Return Me._EDUCATIONALHISTORY_REASONCODEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._EDUCATIONALHISTORY_REASONCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Public field that is loaded and saved like PHONES.
        ''' </summary>
        Public ALTERNATELOOKUPIDS As ConstituentBatchRowEditForm9Data.ALTERNATELOOKUPIDS_DATAITEM()

        ''' <summary>
        ''' A separate field from ISPRIMARYORGANIZATION below. Each is loaded and saved under its
        ''' own key.
        ''' </summary>
        Private _PRIMARYBUSINESS_ISPRIMARYORGANIZATION As Global.System.Nullable(Of Boolean)
        ''' <summary>
        ''' The flag belongs to the business relationship. The setter does not change
        ''' ISPRIMARYORGANIZATION.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As Global.System.Nullable(Of Boolean)
            Get
                Return Me._PRIMARYBUSINESS_ISPRIMARYORGANIZATION
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._PRIMARYBUSINESS_ISPRIMARYORGANIZATION = value
            End Set
        End Property

        Private _ISPRIMARYORGANIZATION As Global.System.Nullable(Of Boolean)
        ''' <summary>
        ''' A Boolean? under ISPRIMARYORGANIZATION. A successful read makes it True or False, and it
        ''' is sent as Nothing when unset.
        ''' </summary>
        Public Property ISPRIMARYORGANIZATION As Global.System.Nullable(Of Boolean)
            Get
                Return Me._ISPRIMARYORGANIZATION
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._ISPRIMARYORGANIZATION = value
            End Set
        End Property

        Private _CONSTITUENT_SITEID As Global.System.Guid?
        ''' <summary>
        ''' The site ID for the constituent, loaded from a Guid read and sent as Nothing when unset.
        ''' </summary>
        Public Property CONSTITUENT_SITEID As Global.System.Guid?
            Get
                Return Me._CONSTITUENT_SITEID
            End Get
            Set(ByVal value As Global.System.Guid?)
                Me._CONSTITUENT_SITEID = value
            End Set
        End Property

        ''' <summary>
        ''' Public field that is loaded and saved like PHONES. Each element always sends its two
        ''' enum fields.
        ''' </summary>
        Public TAXDECLARATIONS As ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM()

        ''' <summary>
        ''' A plain Date?, unlike the MonthDay ADDRESS_STARTDATE. It is read through
        ''' TryGetValueForPropertyAssignment and saved as a Date.
        ''' </summary>
        Private _ADDRESS_HISTORICALSTARTDATE As Global.System.Nullable(Of Date)
        ''' <summary>
        ''' The setter stores the Date as given, time part and Kind included. It is not compared
        ''' with ADDRESS_STARTDATE or ADDRESS_ENDDATE.
        ''' </summary>
        Public Property ADDRESS_HISTORICALSTARTDATE As Global.System.Nullable(Of Date)
            Get
                Return Me._ADDRESS_HISTORICALSTARTDATE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Date))
                Me._ADDRESS_HISTORICALSTARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Passing Nothing as the record ID means this instance carries no record until one is set
        ''' through the base class.
        ''' </summary>
        Public Sub New() 'for the case where an instance is created through the designer and set up with data manually
            ' CType(Nothing, String) gives the argument the type String, so the base constructor
            ' that takes a String record ID is the one chosen.
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' request is used before reply is checked, so request must not be Nothing, while reply may
        ''' be. If reply or its DataFormItem is Nothing, the instance keeps the record ID and every
        ''' field stays at its type default.
        ''' </summary>
        Friend Sub New(ByVal reply As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) 'for use when a live instance is returned for edit
            ' The record ID comes from the request, not the reply. An instance built here carries
            ' the requested ID even when the reply holds no data.
            MyBase.New(request.RecordID)
            ' AndAlso short-circuits, so reply.DataFormItem is not read when reply is Nothing.
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                ' SetValues runs here on a freshly constructed instance, so every key missing from
                ' the reply's item leaves its member at the type default.
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' No MyBase call is written, so the base class's parameterless constructor runs and no
        ''' record ID is passed. A Nothing dfi gives an instance whose members are all at their type
        ''' defaults.
        ''' </summary>
        Public Sub New(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) 'for the case that an instance is generated from a DataFormItem by other means.
            ' SetValues calls members on dfi from its first read, so this guard keeps it from
            ' running on Nothing.
            If dfi IsNot Nothing Then
                Me.SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Parsing is left to the base class; dataFormItemXml is not checked for Nothing or empty
        ''' text here. No record ID is passed to the base either.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String) 'for the case that an instance is generated from the DataFormItem.Xml.OuterXml by other means.
            ' The call goes to the base class's string overload. This class overrides only the
            ' DataFormItem overload of SetValuesFromDataFormItem.
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Identifies the form spec, not the record. Every instance returns
        ''' ConstituentBatchRowEditForm9.SpecId, whichever record it holds.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' SpecId is shared, so the value does not change with the record loaded or with
                ' the constructor used.
                Return ConstituentBatchRowEditForm9.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Public save entry. Each call returns a new item built from the current member values.
        ''' </summary>
        Public Overloads Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' The private builder does all the work. This override only exposes it through the
            ' base class member.
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Merges rather than replaces. A member is assigned only when a read succeeds and, on the
        ''' TryGetValue paths, only when the value is neither Nothing nor DBNull. A key missing from
        ''' dfi therefore keeps whatever the member already held. On a new instance that is the type
        ''' default; on an instance that was already loaded, it is the earlier value. The
        ''' constructors skip this call for a Nothing item, but SetValuesFromDataFormItem passes its
        ''' argument straight in.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Scratch variables shared by the blocks below. value and dataFormFieldValue serve
            ' every text-or-object and collection read, and each block clears them first, so no
            ' earlier field's data can be taken as the next field's value.
            Dim value As System.Object = Nothing
            Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            ' stringValue serves every string read and is set back to Nothing before each one.
            Dim stringValue As String = Nothing
            ' Byte = Nothing gives 0. The variable is cleared before each enum read, so every enum
            ' read starts from that number.
            Dim byteValue As Byte = Nothing
            ' The field arrives as a Byte, and CType turns it into the enum without a range check.
            ' A byte of 1 becomes Organization and 3 becomes Constituent_Group. A byte such as 9
            ' is kept as an unnamed enum value instead of raising an error.
            If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", byteValue) Then
                ' The enums here have Integer as their underlying type, so the Byte widens and
                ' keeps its number: a byte of 2 becomes Household.
                Me.ISORGANIZATION = CType(byteValue, ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES)
            End If
            ' Clearing before each string read means one field's text cannot be left in the
            ' variable when the next read starts.
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("KEYNAME", stringValue) Then
                Me.KEYNAME = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", stringValue) Then
                Me.FIRSTNAME = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", stringValue) Then
                Me.MIDDLENAME = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", stringValue) Then
                Me.MAIDENNAME = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NICKNAME", stringValue) Then
                Me.NICKNAME = stringValue
            End If
            ' Guid fields are read into a non-nullable Guid and widen to Guid? on assignment.
            ' After a successful read the property therefore always has a value. Only a read that
            ' returns False leaves it as it was.
            Dim guidValue As System.Guid = Nothing
            ' The first Guid read. guidValue is set back to the Guid default before each later
            ' Guid read, and a property is assigned only when its read returns True.
            If dfi.TryGetValueForPropertyAssignment("TITLECODEID", guidValue) Then
                Me.TITLECODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guidValue) Then
                Me.SUFFIXCODEID = guidValue
            End If
            ' Both are cleared together, so the BIRTHDATE block starts with no field object and no
            ' value left over from earlier reads.
            value = Nothing
            dataFormFieldValue = Nothing
            ' FuzzyDate values may arrive as text or as a FuzzyDate object. Text goes through
            ' DataListStringValueToFuzzyDate. Anything else is cast with CType, which throws
            ' InvalidCastException if the value is of some third type. Nothing and DBNull are both
            ' treated as absent and leave BIRTHDATE as it was.
            If dfi.TryGetValue("BIRTHDATE", dataFormFieldValue) Then
                ' The code does not assume that a successful TryGetValue yields a field object. A
                ' Nothing object is skipped before its Value is read.
                If dataFormFieldValue IsNot Nothing Then
                    ' The raw value is taken out once and then tested for Nothing, for DBNull and
                    ' for its type.
                    value = dataFormFieldValue.Value
                    ' DBNull.Value is a single shared instance, so an identity test with
                    ' ReferenceEquals is enough to recognise a database null.
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        ' TypeOf ... Is String picks the parse path. A FuzzyDate that the caller
                        ' has already built skips DataListUtility altogether.
                        If TypeOf (value) Is String Then
                            ' The CType to String only states the type, since value was just
                            ' tested to be a String.
                            Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, System.String))
                        Else
                            ' If this cast throws, SetValues stops partway. Members already
                            ' assigned above keep their new values, and members read later stay as
                            ' they were, so the instance can be left half-loaded.
                            Me.BIRTHDATE = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                        End If
                    End If
                End If
            End If
            ' Cleared to 0, so the GENDERCODE read starts from Unknown's number.
            byteValue = Nothing
            ' GENDERCODE arrives as a byte and is cast without a range check. 2 gives Female, and
            ' any byte above 2 is kept as an unnamed value.
            If dfi.TryGetValueForPropertyAssignment("GENDERCODE", byteValue) Then
                ' Assigning the cast value replaces whatever GENDERCODE held, so a byte of 1 gives
                ' Male even on an instance that held Female.
                Me.GENDERCODE = CType(byteValue, ConstituentBatchRowEditForm9Data.GENDERCODEVALUES)
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", stringValue) Then
                Me.WEBADDRESS = stringValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", guidValue) Then
                Me.INDUSTRYCODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", guidValue) Then
                Me.PARENTCORPID = guidValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Integer fields may arrive as text, for instance "250", which goes through
            ' DataListStringValueToInt. A boxed Integer is cast to Integer? directly. Nothing and
            ' DBNull leave NUMEMPLOYEES unchanged, so it is not reset to Nothing.
            If dfi.TryGetValue("NUMEMPLOYEES", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            ' The parsed result is assigned straight to the Integer? property with
                            ' no further check, so a negative number in the text is kept.
                            Me.NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(value, System.String))
                        Else
                            ' For a boxed Integer such as 12, the CType unboxes it and
                            ' NUMEMPLOYEES then holds 12.
                            Me.NUMEMPLOYEES = CType(value, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Loaded like NUMEMPLOYEES; Nothing and DBNull leave NUMSUBSIDIARIES unchanged.
            If dfi.TryGetValue("NUMSUBSIDIARIES", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            ' Text takes the same DataListStringValueToInt parse as NUMEMPLOYEES,
                            ' and the result is stored with no range check.
                            Me.NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(value, System.String))
                        Else
                            Me.NUMSUBSIDIARIES = CType(value, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", guidValue) Then
                Me.ADDRESS_ADDRESSTYPECODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", guidValue) Then
                ' ADDRESS_COUNTRYID is read before ADDRESS_STATEID, but the order has no effect
                ' because neither read looks at the other member.
                Me.ADDRESS_COUNTRYID = guidValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", stringValue) Then
                Me.ADDRESS_ADDRESSBLOCK = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", stringValue) Then
                Me.ADDRESS_CITY = stringValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", guidValue) Then
                Me.ADDRESS_STATEID = guidValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", stringValue) Then
                Me.ADDRESS_POSTCODE = stringValue
            End If
            ' Boolean fields are read into a plain Boolean and widen to Boolean? on assignment.
            ' After a successful read the property is True or False, never Nothing. Nothing
            ' survives only when the key is absent.
            Dim booleanValue As Boolean = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", booleanValue) Then
                ' The Boolean widens to Boolean?, so a read of False stores False, not Nothing.
                Me.ADDRESS_DONOTMAIL = booleanValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", guidValue) Then
                Me.ADDRESS_COUNTYCODEID = guidValue
            End If
            booleanValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", booleanValue) Then
                Me.ADDRESS_OMITFROMVALIDATION = booleanValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", guidValue) Then
                Me.ADDRESS_CONGRESSIONALDISTRICTCODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEHOUSEDISTRICTCODEID", guidValue) Then
                Me.ADDRESS_STATEHOUSEDISTRICTCODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATESENATEDISTRICTCODEID", guidValue) Then
                Me.ADDRESS_STATESENATEDISTRICTCODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOCALPRECINCTCODEID", guidValue) Then
                Me.ADDRESS_LOCALPRECINCTCODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", guidValue) Then
                Me.ADDRESS_INFOSOURCECODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_REGIONCODEID", guidValue) Then
                Me.ADDRESS_REGIONCODEID = guidValue
            End If
            ' Date? fields are read directly by TryGetValueForPropertyAssignment. They do not take
            ' the text-or-object path used for FuzzyDate, MonthDay and Integer fields, so no
            ' DataListUtility parsing happens for them.
            Dim dateValue As System.Nullable(Of Date)
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", dateValue) Then
                ' The read fills a Nullable(Of Date) directly, so no widening step happens here as
                ' it does for Guid and Boolean reads.
                Me.ADDRESS_LASTVALIDATIONATTEMPTDATE = dateValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", stringValue) Then
                Me.ADDRESS_VALIDATIONMESSAGE = stringValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Loaded like NUMEMPLOYEES. Text goes through DataListStringValueToInt, and a boxed
            ' Integer is cast directly.
            If dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            ' Text is parsed through DataListStringValueToInt, as for
                            ' NUMEMPLOYEES, and stored with no range check.
                            Me.ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(value, System.String))
                        Else
                            Me.ADDRESS_CERTIFICATIONDATA = CType(value, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Collection fields carry a nested list whose Items member is looked up late-bound.
            ' This depends on Option Strict being off, and it throws MissingMemberException at run
            ' time if the field value has no Items member. Each entry must be a DataFormItem, or
            ' the For Each conversion throws InvalidCastException. The array is rebuilt in source
            ' order and replaces PHONES as a whole. An empty list gives a zero-length array. A
            ' missing, Nothing or DBNull field leaves PHONES as it was.
            If dfi.TryGetValue("PHONES", dataFormFieldValue) Then
                ' The outer checks match the single-value blocks: a missing field object, a
                ' Nothing value or DBNull each skip the collection without touching PHONES.
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        ' Items is resolved at run time, not checked at compile time. A Nothing
                        ' result leaves PHONES unchanged instead of clearing it.
                        value = value.Items
                        If value IsNot Nothing Then
                            ' A new list is built for each load, so the resulting array shares no
                            ' elements with the array PHONES held before.
                            Dim sourceListN As System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.PHONES_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.PHONES_DATAITEM)
                            Dim dfiN As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                            Dim dataItemN As ConstituentBatchRowEditForm9Data.PHONES_DATAITEM
                            ' Entries are taken in the order Items enumerates them. The loop
                            ' neither sorts nor removes duplicates, so two entries with the same
                            ' number both become items.
                            For Each dfiN In CType(value, System.Collections.IEnumerable)
                                ' Each entry gets its own new PHONES_DATAITEM, so the child's
                                ' SetValues starts from type defaults and a key missing from that
                                ' entry stays Nothing in the child.
                                dataItemN = New ConstituentBatchRowEditForm9Data.PHONES_DATAITEM()
                                ' If a child read throws, the list is dropped and PHONES keeps its
                                ' old array, because the assignment below has not yet run. Members
                                ' loaded earlier in this method keep their new values.
                                dataItemN.SetValues(dfiN)
                                ' Adding in loop order ties indexes to source order: with three
                                ' entries, PHONES(0) comes from the first and PHONES(2) from the
                                ' third.
                                sourceListN.Add(dataItemN)
                            Next
                            ' ToArray copies the list into a new array of exactly as many elements
                            ' as entries were read.
                            value = sourceListN.ToArray()
                            ' PHONES is replaced, not appended to. Reloading with two phones onto
                            ' an instance that holds five leaves exactly two.
                            Me.PHONES = CType(value, ConstituentBatchRowEditForm9Data.PHONES_DATAITEM())
                        End If
                    End If
                End If
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
                Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", stringValue) Then
                Me.EMAILADDRESS_EMAILADDRESS = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", stringValue) Then
                ' A string under CUSTOMIDENTIFIER. It is replaced only when the key is present, so
                ' a partial reload keeps the old identifier.
                Me.CUSTOMIDENTIFIER = stringValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Text goes through DataListStringValueToInt, and a boxed Integer is cast directly.
            ' Nothing or DBNull keeps the current SEQUENCE.
            If dfi.TryGetValue("SEQUENCE", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            ' Text is parsed through DataListStringValueToInt. A boxed Integer
                            ' takes the CType branch below.
                            Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(value, System.String))
                        Else
                            Me.SEQUENCE = CType(value, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", stringValue) Then
                Me.ADDRESS_CART = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", stringValue) Then
                Me.ADDRESS_DPC = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", stringValue) Then
                Me.ADDRESS_LOT = stringValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Text goes through DataListStringValueToMonthDay; a MonthDay object is cast directly.
            ' Nothing and DBNull leave ADDRESS_STARTDATE as it was.
            If dfi.TryGetValue("ADDRESS_STARTDATE", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            ' DataListStringValueToMonthDay turns the text into a MonthDay. Its
                            ' result is stored without any check against ADDRESS_ENDDATE.
                            Me.ADDRESS_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(value, System.String))
                        Else
                            Me.ADDRESS_STARTDATE = CType(value, Global.Eltelix.DorveTec.MonthDay)
                        End If
                    End If
                End If
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Read like ADDRESS_STARTDATE. No check against the start value is made here.
            If dfi.TryGetValue("ADDRESS_ENDDATE", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            Me.ADDRESS_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(value, System.String))
                        Else
                            Me.ADDRESS_ENDDATE = CType(value, Global.Eltelix.DorveTec.MonthDay)
                        End If
                    End If
                End If
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", guidValue) Then
                Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", guidValue) Then
                Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", guidValue) Then
                Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", guidValue) Then
                Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = guidValue
            End If
            booleanValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISDECEASED", booleanValue) Then
                ' A successful Boolean read makes ISDECEASED True or False. A missing key keeps
                ' its earlier value.
                Me.ISDECEASED = booleanValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Read independently of ISDECEASED above. A DECEASEDDATE present in the item is kept
            ' even if ISDECEASED is False or absent.
            If dfi.TryGetValue("DECEASEDDATE", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, System.String))
                        Else
                            Me.DECEASEDDATE = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                        End If
                    End If
                End If
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", guidValue) Then
                Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = guidValue
            End If
            booleanValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", booleanValue) Then
                Me.EDUCATIONALHISTORY_ISPRIMARYRECORD = booleanValue
            End If
            byteValue = Nothing
            ' The byte is cast without a range check: 3 gives Graduated, and anything above 3 is
            ' kept as an unnamed value.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", byteValue) Then
                ' Assigning the cast replaces the earlier status. A byte of 0 gives None, the same
                ' number as an unset field.
                Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = CType(byteValue, ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' A class year may come as text, for instance "2004", parsed through
            ' DataListStringValueToInt, or as a boxed Integer.
            If dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            Me.EDUCATIONALHISTORY_CLASSOF = DataListUtility.DataListStringValueToInt(CType(value, System.String))
                        Else
                            Me.EDUCATIONALHISTORY_CLASSOF = CType(value, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", guidValue) Then
                Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = guidValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Text goes through DataListStringValueToFuzzyDate; a FuzzyDate object is cast
            ' directly.
            If dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            Me.EDUCATIONALHISTORY_STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, System.String))
                        Else
                            Me.EDUCATIONALHISTORY_STARTDATE = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                        End If
                    End If
                End If
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSEID", guidValue) Then
                ' SPOUSEID is read before the spouse name fields, but no name read depends on
                ' whether it was found.
                Me.SPOUSEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", guidValue) Then
                Me.SPOUSE_RELATIONSHIPTYPECODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", guidValue) Then
                Me.SPOUSE_RECIPROCALTYPECODEID = guidValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", stringValue) Then
                Me.SPOUSE_KEYNAME = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", stringValue) Then
                Me.SPOUSE_FIRSTNAME = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", stringValue) Then
                Me.SPOUSE_MIDDLENAME = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", stringValue) Then
                Me.SPOUSE_MAIDENNAME = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", stringValue) Then
                Me.SPOUSE_NICKNAME = stringValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", guidValue) Then
                Me.SPOUSE_TITLECODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", guidValue) Then
                Me.SPOUSE_SUFFIXCODEID = guidValue
            End If
            byteValue = Nothing
            ' The byte is cast to SPOUSE_GENDERCODEVALUES, whose numbers match GENDERCODEVALUES.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", byteValue) Then
                ' Assigning the cast replaces the earlier spouse gender. The constituent's
                ' GENDERCODE, read earlier, is not consulted.
                Me.SPOUSE_GENDERCODE = CType(byteValue, ConstituentBatchRowEditForm9Data.SPOUSE_GENDERCODEVALUES)
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Read like BIRTHDATE, through the text-or-object path. Nothing and DBNull leave it
            ' unchanged.
            If dfi.TryGetValue("SPOUSE_BIRTHDATE", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, System.String))
                        Else
                            Me.SPOUSE_BIRTHDATE = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                        End If
                    End If
                End If
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
                Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", stringValue) Then
                Me.SPOUSE_EMAILADDRESS_EMAILADDRESS = stringValue
            End If
            booleanValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", booleanValue) Then
                ' The three SPOUSE_COPY_ flags are read one after another, each from its own key
                ' and each only when found.
                Me.SPOUSE_COPY_ADDRESS = booleanValue
            End If
            booleanValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", booleanValue) Then
                Me.SPOUSE_COPY_PHONENUMBER = booleanValue
            End If
            booleanValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", booleanValue) Then
                Me.SPOUSE_COPY_EMAILADDRESS = booleanValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", guidValue) Then
                ' The business ID read does not affect the PRIMARYBUSINESS_ detail reads that
                ' follow.
                Me.PRIMARYBUSINESSID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", guidValue) Then
                Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", guidValue) Then
                Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID = guidValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", stringValue) Then
                Me.PRIMARYBUSINESS_KEYNAME = stringValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", guidValue) Then
                Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = guidValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", stringValue) Then
                Me.PRIMARYBUSINESS_PHONE_NUMBER = stringValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
                Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", stringValue) Then
                Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = stringValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", guidValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", guidValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID = guidValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", stringValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", stringValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_CITY = stringValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", guidValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_STATEID = guidValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", stringValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_POSTCODE = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", stringValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_CART = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", stringValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_DPC = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", stringValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_LOT = stringValue
            End If
            booleanValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", booleanValue) Then
                ' A successful read makes the business DONOTMAIL flag True or False. A missing key
                ' leaves it as it was.
                Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = booleanValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", guidValue) Then
                Me.PRIMARYBUSINESS_INDUSTRYCODEID = guidValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Read like NUMEMPLOYEES, from text or a boxed Integer.
            If dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            ' Text is parsed through DataListStringValueToInt. A boxed Integer
                            ' takes the CType branch.
                            Me.PRIMARYBUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(value, System.String))
                        Else
                            Me.PRIMARYBUSINESS_NUMEMPLOYEES = CType(value, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Read like NUMSUBSIDIARIES, from text or a boxed Integer.
            If dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(value, System.String))
                        Else
                            Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(value, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", stringValue) Then
                Me.PRIMARYBUSINESS_WEBADDRESS = stringValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", guidValue) Then
                Me.PRIMARYBUSINESS_PARENTCORPID = guidValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Same collection rules as PHONES. Items is late-bound, each entry must be a
            ' DataFormItem, and order is kept. A missing, Nothing or DBNull field leaves
            ' CONSTITUENCY as it was.
            If dfi.TryGetValue("CONSTITUENCY", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        value = value.Items
                        If value IsNot Nothing Then
                            ' The list and loop variables are declared inside this If block, so
                            ' they exist only here, and the later collection blocks can reuse the
                            ' same names.
                            Dim sourceList As System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.CONSTITUENCY_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.CONSTITUENCY_DATAITEM)
                            Dim dfi2 As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                            Dim dataItem As ConstituentBatchRowEditForm9Data.CONSTITUENCY_DATAITEM
                            For Each dfi2 In CType(value, System.Collections.IEnumerable)
                                dataItem = New ConstituentBatchRowEditForm9Data.CONSTITUENCY_DATAITEM()
                                ' Each CONSTITUENCY entry is read by
                                ' CONSTITUENCY_DATAITEM.SetValues, where DATEFROM and DATETO take
                                ' plain Date? reads.
                                dataItem.SetValues(dfi2)
                                sourceList.Add(dataItem)
                            Next
                            value = sourceList.ToArray()
                            ' As with PHONES, the whole array is replaced. A list with no entries
                            ' gives CONSTITUENCY a zero-length array, which save treats
                            ' differently from Nothing.
                            Me.CONSTITUENCY = CType(value, ConstituentBatchRowEditForm9Data.CONSTITUENCY_DATAITEM())
                        End If
                    End If
                End If
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Same collection rules as PHONES. An empty list yields a zero-length INTEREST array.
            If dfi.TryGetValue("INTEREST", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim sourceList As System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.INTEREST_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.INTEREST_DATAITEM)
                            Dim dfi2 As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                            Dim dataItem As ConstituentBatchRowEditForm9Data.INTEREST_DATAITEM
                            For Each dfi2 In CType(value, System.Collections.IEnumerable)
                                dataItem = New ConstituentBatchRowEditForm9Data.INTEREST_DATAITEM()
                                ' Each INTEREST entry reads ID, CONSTITUENTINTERESTCODEID and NOTE
                                ' from its own item, and any of the three that is missing stays
                                ' Nothing.
                                dataItem.SetValues(dfi2)
                                sourceList.Add(dataItem)
                            Next
                            value = sourceList.ToArray()
                            ' The new array replaces INTEREST outright, so an interest dropped
                            ' from the source is also gone from the instance.
                            Me.INTEREST = CType(value, ConstituentBatchRowEditForm9Data.INTEREST_DATAITEM())
                        End If
                    End If
                End If
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", guidValue) Then
                Me.CONSTIT_SECURITY_ATTRIBUTEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", guidValue) Then
                Me.GROUPTYPEID = guidValue
            End If
            If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", dateValue) Then
                Me.GROUPSTARTDATE = dateValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", stringValue) Then
                Me.GROUPDESCRIPTION = stringValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Same collection rules as PHONES. Each entry fills only CONSTITUENTID and ISPRIMARY.
            If dfi.TryGetValue("GROUPMEMBERS", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim sourceList As System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.GROUPMEMBERS_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.GROUPMEMBERS_DATAITEM)
                            Dim dfi2 As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                            Dim dataItem As ConstituentBatchRowEditForm9Data.GROUPMEMBERS_DATAITEM
                            For Each dfi2 In CType(value, System.Collections.IEnumerable)
                                dataItem = New ConstituentBatchRowEditForm9Data.GROUPMEMBERS_DATAITEM()
                                ' A group member entry fills only CONSTITUENTID and ISPRIMARY,
                                ' because GROUPMEMBERS_DATAITEM reads no other key.
                                dataItem.SetValues(dfi2)
                                sourceList.Add(dataItem)
                            Next
                            value = sourceList.ToArray()
                            ' GROUPMEMBERS is replaced as a whole. Two entries in the source give
                            ' exactly two members, whatever the instance held before.
                            Me.GROUPMEMBERS = CType(value, ConstituentBatchRowEditForm9Data.GROUPMEMBERS_DATAITEM())
                        End If
                    End If
                End If
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", guidValue) Then
                ' The reason code is read on its own key, after ADDRESS_DONOTMAIL, and neither
                ' read looks at the other.
                Me.ADDRESS_DONOTMAILREASONCODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", guidValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", guidValue) Then
                Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", guidValue) Then
                Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", guidValue) Then
                Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", guidValue) Then
                Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = guidValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Read like EDUCATIONALHISTORY_CLASSOF, from text or a boxed Integer.
            If dfi.TryGetValue("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            ' Text is parsed through DataListStringValueToInt. The result is not
                            ' compared with EDUCATIONALHISTORY_CLASSOF.
                            Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = DataListUtility.DataListStringValueToInt(CType(value, System.String))
                        Else
                            Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(value, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", guidValue) Then
                Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = guidValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Text goes through DataListStringValueToFuzzyDate; a FuzzyDate object is cast
            ' directly.
            If dfi.TryGetValue("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, System.String))
                        Else
                            Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                        End If
                    End If
                End If
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_COMMENT", stringValue) Then
                Me.EDUCATIONALHISTORY_COMMENT = stringValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Same collection rules as PHONES. Entries hold catalog IDs only.
            If dfi.TryGetValue("AFFILIATEDADDITIONALINFORMATION", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim sourceList As System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM)
                            Dim dfi2 As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                            Dim dataItem As ConstituentBatchRowEditForm9Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM
                            For Each dfi2 In CType(value, System.Collections.IEnumerable)
                                dataItem = New ConstituentBatchRowEditForm9Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM()
                                ' Each entry reads ID and three catalog IDs. A catalog ID missing
                                ' from an entry stays Nothing in that entry only.
                                dataItem.SetValues(dfi2)
                                sourceList.Add(dataItem)
                            Next
                            value = sourceList.ToArray()
                            ' The new array replaces AFFILIATEDADDITIONALINFORMATION outright and
                            ' shares no elements with the earlier one.
                            Me.AFFILIATEDADDITIONALINFORMATION = CType(value, ConstituentBatchRowEditForm9Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM())
                        End If
                    End If
                End If
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Same collection rules as PHONES. Entries hold code IDs only.
            If dfi.TryGetValue("UNAFFILIATEDADDITIONALINFORMATION", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim sourceList As System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM)
                            Dim dfi2 As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                            Dim dataItem As ConstituentBatchRowEditForm9Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
                            For Each dfi2 In CType(value, System.Collections.IEnumerable)
                                dataItem = New ConstituentBatchRowEditForm9Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()
                                ' Each entry reads ID and three code IDs. Any of them that is
                                ' missing stays Nothing in that entry.
                                dataItem.SetValues(dfi2)
                                sourceList.Add(dataItem)
                            Next
                            value = sourceList.ToArray()
                            ' UNAFFILIATEDADDITIONALINFORMATION is replaced as a whole,
                            ' independently of AFFILIATEDADDITIONALINFORMATION.
                            Me.UNAFFILIATEDADDITIONALINFORMATION = CType(value, ConstituentBatchRowEditForm9Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM())
                        End If
                    End If
                End If
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Same collection rules as PHONES. Each entry runs its own text-or-object reads for
            ' DATEFROM and DATETO.
            If dfi.TryGetValue("EDUCATIONALINVOLVEMENT", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim sourceList As System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.EDUCATIONALINVOLVEMENT_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.EDUCATIONALINVOLVEMENT_DATAITEM)
                            Dim dfi2 As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                            Dim dataItem As ConstituentBatchRowEditForm9Data.EDUCATIONALINVOLVEMENT_DATAITEM
                            For Each dfi2 In CType(value, System.Collections.IEnumerable)
                                dataItem = New ConstituentBatchRowEditForm9Data.EDUCATIONALINVOLVEMENT_DATAITEM()
                                ' If an entry's DATEFROM or DATETO cast throws inside the child,
                                ' the exception leaves this method and EDUCATIONALINVOLVEMENT
                                ' keeps its old array.
                                dataItem.SetValues(dfi2)
                                sourceList.Add(dataItem)
                            Next
                            value = sourceList.ToArray()
                            ' The array is rebuilt in source order and replaces
                            ' EDUCATIONALINVOLVEMENT outright.
                            Me.EDUCATIONALINVOLVEMENT = CType(value, ConstituentBatchRowEditForm9Data.EDUCATIONALINVOLVEMENT_DATAITEM())
                        End If
                    End If
                End If
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Read like EDUCATIONALHISTORY_STARTDATE. It is not compared with the start or leave
            ' dates here.
            If dfi.TryGetValue("EDUCATIONALHISTORY_DATEGRADUATED", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            Me.EDUCATIONALHISTORY_DATEGRADUATED = DataListUtility.DataListStringValueToFuzzyDate(CType(value, System.String))
                        Else
                            Me.EDUCATIONALHISTORY_DATEGRADUATED = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                        End If
                    End If
                End If
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Read like EDUCATIONALHISTORY_STARTDATE, through the text-or-object path.
            If dfi.TryGetValue("EDUCATIONALHISTORY_DATELEFT", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        If TypeOf (value) Is String Then
                            Me.EDUCATIONALHISTORY_DATELEFT = DataListUtility.DataListStringValueToFuzzyDate(CType(value, System.String))
                        Else
                            Me.EDUCATIONALHISTORY_DATELEFT = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                        End If
                    End If
                End If
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_LEVELCODEID", guidValue) Then
                Me.EDUCATIONALHISTORY_LEVELCODEID = guidValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_REASONCODEID", guidValue) Then
                Me.EDUCATIONALHISTORY_REASONCODEID = guidValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Same collection rules as PHONES. Lookup IDs are kept as strings as given.
            If dfi.TryGetValue("ALTERNATELOOKUPIDS", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim sourceList As System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.ALTERNATELOOKUPIDS_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.ALTERNATELOOKUPIDS_DATAITEM)
                            Dim dfi2 As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                            Dim dataItem As ConstituentBatchRowEditForm9Data.ALTERNATELOOKUPIDS_DATAITEM
                            For Each dfi2 In CType(value, System.Collections.IEnumerable)
                                dataItem = New ConstituentBatchRowEditForm9Data.ALTERNATELOOKUPIDS_DATAITEM()
                                ' Each entry reads ID, ALTERNATELOOKUPIDTYPECODEID and
                                ' ALTERNATELOOKUPID. The parent does not check for two entries
                                ' with the same lookup text.
                                dataItem.SetValues(dfi2)
                                sourceList.Add(dataItem)
                            Next
                            value = sourceList.ToArray()
                            ' ALTERNATELOOKUPIDS is replaced as a whole, so a reload with one ID
                            ' leaves exactly one.
                            Me.ALTERNATELOOKUPIDS = CType(value, ConstituentBatchRowEditForm9Data.ALTERNATELOOKUPIDS_DATAITEM())
                        End If
                    End If
                End If
            End If
            booleanValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", booleanValue) Then
                ' Read before ISPRIMARYORGANIZATION, but each read sets only its own member.
                Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = booleanValue
            End If
            booleanValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARYORGANIZATION", booleanValue) Then
                Me.ISPRIMARYORGANIZATION = booleanValue
            End If
            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENT_SITEID", guidValue) Then
                Me.CONSTITUENT_SITEID = guidValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Same collection rules as PHONES. Each entry starts with PAYSTAXCODE at Unknown
            ' before its own keys are read.
            If dfi.TryGetValue("TAXDECLARATIONS", dataFormFieldValue) Then
                If dataFormFieldValue IsNot Nothing Then
                    value = dataFormFieldValue.Value
                    If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim sourceList As System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM)
                            Dim dfi2 As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                            Dim dataItem As ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM
                            For Each dfi2 In CType(value, System.Collections.IEnumerable)
                                dataItem = New ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM()
                                ' Each new TAXDECLARATIONS_DATAITEM has its enum initializers
                                ' applied before SetValues runs, so a missing PAYSTAXCODE key
                                ' leaves Unknown rather than No.
                                dataItem.SetValues(dfi2)
                                sourceList.Add(dataItem)
                            Next
                            value = sourceList.ToArray()
                            ' TAXDECLARATIONS is replaced as a whole, in source order.
                            Me.TAXDECLARATIONS = CType(value, ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM())
                        End If
                    End If
                End If
            End If
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_HISTORICALSTARTDATE", dateValue) Then
                Me.ADDRESS_HISTORICALSTARTDATE = dateValue
            End If

        End Sub

        ''' <summary>
        ''' Writes every member under its field name in a fixed order and builds a fresh
        ''' DataFormItem on each call. A Nullable member with no value boxes to Nothing when
        ''' assigned to value, so it reaches SetValueIfNotNull as Nothing. Enum members never box to
        ''' Nothing, so they always go out, as 0 if never set. FuzzyDate and MonthDay members are
        ''' turned into their storage strings first. Array members become arrays of child
        ''' DataFormItems.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' A new DataFormItem is made on every call. Two saves give two independent items, and
            ' later edits to this instance do not change an item already returned.
            Dim result As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            ' One Object variable carries every member to SetValueIfNotNull. Assigning a value
            ' type to it boxes the value, and this boxing is how a Nullable member with no value
            ' becomes Nothing.
            Dim value As System.Object = Nothing
            ' ISORGANIZATION is an enum, so it is always written: an instance that was never
            ' loaded or set sends Individual (0).
            value = Me.ISORGANIZATION
            result.SetValueIfNotNull("ISORGANIZATION", value)
            value = Me.KEYNAME
            ' Strings go in without boxing. Nothing stays Nothing, and an empty string stays an
            ' empty string.
            result.SetValueIfNotNull("KEYNAME", value)
            value = Me.FIRSTNAME
            result.SetValueIfNotNull("FIRSTNAME", value)
            value = Me.MIDDLENAME
            result.SetValueIfNotNull("MIDDLENAME", value)
            value = Me.MAIDENNAME
            result.SetValueIfNotNull("MAIDENNAME", value)
            value = Me.NICKNAME
            result.SetValueIfNotNull("NICKNAME", value)
            value = Me.TITLECODEID
            ' A set TITLECODEID boxes to a plain Guid, not a Guid?, because boxing a Nullable that
            ' has a value boxes the underlying value.
            result.SetValueIfNotNull("TITLECODEID", value)
            value = Me.SUFFIXCODEID
            result.SetValueIfNotNull("SUFFIXCODEID", value)
            ' ToStorageString() is called on BIRTHDATE whether or not it was ever loaded or set.
            ' What an unset FuzzyDate turns into is decided by FuzzyDate itself. SetValues accepts
            ' the resulting text back through its string branch.
            value = Me.BIRTHDATE.ToStorageString()
            result.SetValueIfNotNull("BIRTHDATE", value)
            ' GENDERCODE is an enum and is always written, as Unknown (0) if never set.
            value = Me.GENDERCODE
            result.SetValueIfNotNull("GENDERCODE", value)
            value = Me.WEBADDRESS
            ' WEBADDRESS is passed as the stored text, with no trimming or format step.
            result.SetValueIfNotNull("WEBADDRESS", value)
            value = Me.INDUSTRYCODEID
            result.SetValueIfNotNull("INDUSTRYCODEID", value)
            value = Me.PARENTCORPID
            result.SetValueIfNotNull("PARENTCORPID", value)
            ' Unset Integer? values box to Nothing; a value of 0 is a real value and is sent.
            value = Me.NUMEMPLOYEES
            result.SetValueIfNotNull("NUMEMPLOYEES", value)
            value = Me.NUMSUBSIDIARIES
            result.SetValueIfNotNull("NUMSUBSIDIARIES", value)
            value = Me.ADDRESS_ADDRESSTYPECODEID
            ' The ADDRESS_ members are written one by one in declaration order, the same order
            ' SetValues reads them.
            result.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", value)
            value = Me.ADDRESS_COUNTRYID
            result.SetValueIfNotNull("ADDRESS_COUNTRYID", value)
            value = Me.ADDRESS_ADDRESSBLOCK
            result.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", value)
            value = Me.ADDRESS_CITY
            result.SetValueIfNotNull("ADDRESS_CITY", value)
            value = Me.ADDRESS_STATEID
            result.SetValueIfNotNull("ADDRESS_STATEID", value)
            value = Me.ADDRESS_POSTCODE
            result.SetValueIfNotNull("ADDRESS_POSTCODE", value)
            ' Boolean? with no value boxes to Nothing; False is a real value and is sent.
            value = Me.ADDRESS_DONOTMAIL
            result.SetValueIfNotNull("ADDRESS_DONOTMAIL", value)
            value = Me.ADDRESS_COUNTYCODEID
            result.SetValueIfNotNull("ADDRESS_COUNTYCODEID", value)
            value = Me.ADDRESS_OMITFROMVALIDATION
            result.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", value)
            value = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID
            result.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", value)
            value = Me.ADDRESS_STATEHOUSEDISTRICTCODEID
            result.SetValueIfNotNull("ADDRESS_STATEHOUSEDISTRICTCODEID", value)
            value = Me.ADDRESS_STATESENATEDISTRICTCODEID
            result.SetValueIfNotNull("ADDRESS_STATESENATEDISTRICTCODEID", value)
            value = Me.ADDRESS_LOCALPRECINCTCODEID
            result.SetValueIfNotNull("ADDRESS_LOCALPRECINCTCODEID", value)
            value = Me.ADDRESS_INFOSOURCECODEID
            result.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", value)
            value = Me.ADDRESS_REGIONCODEID
            result.SetValueIfNotNull("ADDRESS_REGIONCODEID", value)
            ' Sent as a Date?, not converted to text like the FuzzyDate and MonthDay fields.
            value = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE
            result.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", value)
            value = Me.ADDRESS_VALIDATIONMESSAGE
            result.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", value)
            value = Me.ADDRESS_CERTIFICATIONDATA
            result.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", value)
            ' A Nothing PHONES array boxes to Nothing and is passed on as such. An array, even an
            ' empty one, is turned into a same-length array of child items in index order. An
            ' element that is Nothing throws NullReferenceException on the
            ' BuildDataFormItemForSave call, so the array must not contain empty slots.
            value = Me.PHONES
            ' When PHONES is Nothing the block is skipped and value stays Nothing, so the
            ' SetValueIfNotNull call after the block receives Nothing for PHONES.
            If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                ' A new list of child items is filled on each save, so the children reflect the
                ' PHONES elements as they are at the moment of the call.
                Dim valuesN As System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim dataItemN As ConstituentBatchRowEditForm9Data.PHONES_DATAITEM
                Dim dfiN As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                ' The loop walks PHONES in index order. An element added to the array after this
                ' call is not in the returned item.
                For Each dataItemN In CType(value, System.Collections.IEnumerable)
                    ' Each child builds its own item through
                    ' PHONES_DATAITEM.BuildDataFormItemForSave, which writes ID, PHONETYPECODEID,
                    ' NUMBER, ISPRIMARY and SEQUENCE.
                    dfiN = dataItemN.BuildDataFormItemForSave()
                    valuesN.Add(dfiN)
                Next
                ' value now holds a DataFormItem array rather than the PHONES_DATAITEM array, so
                ' the item receives plain child items: two phones give an array of two.
                value = valuesN.ToArray()
            End If
            ' Called whether PHONES was Nothing or not. The value passed is either Nothing or the
            ' child item array built above.
            result.SetValueIfNotNull("PHONES", value)
            value = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
            result.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", value)
            value = Me.EMAILADDRESS_EMAILADDRESS
            result.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", value)
            value = Me.CUSTOMIDENTIFIER
            result.SetValueIfNotNull("CUSTOMIDENTIFIER", value)
            value = Me.SEQUENCE
            ' SEQUENCE boxes to Nothing when unset. A value of 0 is passed as 0.
            result.SetValueIfNotNull("SEQUENCE", value)
            value = Me.ADDRESS_CART
            result.SetValueIfNotNull("ADDRESS_CART", value)
            value = Me.ADDRESS_DPC
            result.SetValueIfNotNull("ADDRESS_DPC", value)
            value = Me.ADDRESS_LOT
            result.SetValueIfNotNull("ADDRESS_LOT", value)
            ' MonthDay members are converted with ToStorageString() before being written, whether
            ' or not they were set.
            value = Me.ADDRESS_STARTDATE.ToStorageString()
            result.SetValueIfNotNull("ADDRESS_STARTDATE", value)
            ' Converted like ADDRESS_STARTDATE.
            value = Me.ADDRESS_ENDDATE.ToStorageString()
            result.SetValueIfNotNull("ADDRESS_ENDDATE", value)
            value = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
            result.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", value)
            value = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
            result.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", value)
            value = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID
            result.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", value)
            value = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
            result.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", value)
            value = Me.ISDECEASED
            ' ISDECEASED is written independently of DECEASEDDATE: a True flag with an unset date
            ' still passes that date's storage string.
            result.SetValueIfNotNull("ISDECEASED", value)
            ' Converted with ToStorageString() whether or not ISDECEASED is set.
            value = Me.DECEASEDDATE.ToStorageString()
            result.SetValueIfNotNull("DECEASEDDATE", value)
            value = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
            result.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", value)
            value = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD
            result.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", value)
            ' An enum, so it is always written, as None (0) if never set.
            value = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
            result.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", value)
            value = Me.EDUCATIONALHISTORY_CLASSOF
            result.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", value)
            value = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
            result.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", value)
            ' Converted with ToStorageString() before being written.
            value = Me.EDUCATIONALHISTORY_STARTDATE.ToStorageString()
            result.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", value)
            value = Me.SPOUSEID
            ' SPOUSEID and the SPOUSE_ members are written one after another, in the same order
            ' SetValues reads them.
            result.SetValueIfNotNull("SPOUSEID", value)
            value = Me.SPOUSE_RELATIONSHIPTYPECODEID
            result.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", value)
            value = Me.SPOUSE_RECIPROCALTYPECODEID
            result.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", value)
            value = Me.SPOUSE_KEYNAME
            result.SetValueIfNotNull("SPOUSE_KEYNAME", value)
            value = Me.SPOUSE_FIRSTNAME
            result.SetValueIfNotNull("SPOUSE_FIRSTNAME", value)
            value = Me.SPOUSE_MIDDLENAME
            result.SetValueIfNotNull("SPOUSE_MIDDLENAME", value)
            value = Me.SPOUSE_MAIDENNAME
            result.SetValueIfNotNull("SPOUSE_MAIDENNAME", value)
            value = Me.SPOUSE_NICKNAME
            result.SetValueIfNotNull("SPOUSE_NICKNAME", value)
            value = Me.SPOUSE_TITLECODEID
            result.SetValueIfNotNull("SPOUSE_TITLECODEID", value)
            value = Me.SPOUSE_SUFFIXCODEID
            result.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", value)
            ' An enum, so it is always written, as Unknown (0) if never set.
            value = Me.SPOUSE_GENDERCODE
            result.SetValueIfNotNull("SPOUSE_GENDERCODE", value)
            ' Converted with ToStorageString() like BIRTHDATE.
            value = Me.SPOUSE_BIRTHDATE.ToStorageString()
            result.SetValueIfNotNull("SPOUSE_BIRTHDATE", value)
            value = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
            result.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", value)
            value = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS
            result.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", value)
            value = Me.SPOUSE_COPY_ADDRESS
            result.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", value)
            value = Me.SPOUSE_COPY_PHONENUMBER
            result.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", value)
            value = Me.SPOUSE_COPY_EMAILADDRESS
            result.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", value)
            value = Me.PRIMARYBUSINESSID
            ' As on load, the business ID and its detail fields are written separately, so a
            ' Nothing PRIMARYBUSINESSID does not stop the details from being passed.
            result.SetValueIfNotNull("PRIMARYBUSINESSID", value)
            value = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
            result.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", value)
            value = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID
            result.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", value)
            value = Me.PRIMARYBUSINESS_KEYNAME
            result.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", value)
            value = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID
            result.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", value)
            value = Me.PRIMARYBUSINESS_PHONE_NUMBER
            result.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", value)
            value = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
            result.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", value)
            value = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
            result.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
            result.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID
            result.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
            result.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_CITY
            result.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_STATEID
            result.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE
            result.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_CART
            result.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_DPC
            result.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_LOT
            result.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL
            result.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", value)
            value = Me.PRIMARYBUSINESS_INDUSTRYCODEID
            result.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", value)
            value = Me.PRIMARYBUSINESS_NUMEMPLOYEES
            result.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", value)
            value = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES
            result.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", value)
            value = Me.PRIMARYBUSINESS_WEBADDRESS
            result.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", value)
            value = Me.PRIMARYBUSINESS_PARENTCORPID
            result.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", value)
            ' Same as PHONES: Nothing passes through as Nothing, and an array becomes child items
            ' in index order. A Nothing element throws NullReferenceException.
            value = Me.CONSTITUENCY
            If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                Dim valuesN As System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim dataItemN As ConstituentBatchRowEditForm9Data.CONSTITUENCY_DATAITEM
                Dim dfiN As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                For Each dataItemN In CType(value, System.Collections.IEnumerable)
                    ' Each child is built by CONSTITUENCY_DATAITEM.BuildDataFormItemForSave, which
                    ' passes its dates as Date? values rather than storage strings.
                    dfiN = dataItemN.BuildDataFormItemForSave()
                    valuesN.Add(dfiN)
                Next
                ' The child item array has one element per CONSTITUENCY element, in index order.
                value = valuesN.ToArray()
            End If
            result.SetValueIfNotNull("CONSTITUENCY", value)
            ' Same as PHONES. An empty INTEREST array is sent as an empty list.
            value = Me.INTEREST
            If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                Dim valuesN As System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim dataItemN As ConstituentBatchRowEditForm9Data.INTEREST_DATAITEM
                Dim dfiN As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                For Each dataItemN In CType(value, System.Collections.IEnumerable)
                    ' Each interest child carries ID, CONSTITUENTINTERESTCODEID and NOTE, each
                    ' boxed or passed as it stands.
                    dfiN = dataItemN.BuildDataFormItemForSave()
                    valuesN.Add(dfiN)
                Next
                value = valuesN.ToArray()
            End If
            result.SetValueIfNotNull("INTEREST", value)
            value = Me.CONSTIT_SECURITY_ATTRIBUTEID
            result.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", value)
            value = Me.GROUPTYPEID
            result.SetValueIfNotNull("GROUPTYPEID", value)
            value = Me.GROUPSTARTDATE
            ' Passed as a Date? like ADDRESS_LASTVALIDATIONATTEMPTDATE. When unset it boxes to
            ' Nothing.
            result.SetValueIfNotNull("GROUPSTARTDATE", value)
            value = Me.GROUPDESCRIPTION
            result.SetValueIfNotNull("GROUPDESCRIPTION", value)
            ' Same as PHONES. Each member item carries only CONSTITUENTID and ISPRIMARY.
            value = Me.GROUPMEMBERS
            If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                Dim valuesN As System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim dataItemN As ConstituentBatchRowEditForm9Data.GROUPMEMBERS_DATAITEM
                Dim dfiN As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                For Each dataItemN In CType(value, System.Collections.IEnumerable)
                    ' Each member child carries only CONSTITUENTID and ISPRIMARY. Two members both
                    ' marked primary are passed as they are.
                    dfiN = dataItemN.BuildDataFormItemForSave()
                    valuesN.Add(dfiN)
                Next
                value = valuesN.ToArray()
            End If
            result.SetValueIfNotNull("GROUPMEMBERS", value)
            value = Me.ADDRESS_DONOTMAILREASONCODEID
            ' Written here in declaration order rather than next to ADDRESS_DONOTMAIL. Its value
            ' is passed whatever the flag holds.
            result.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
            result.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", value)
            value = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
            result.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", value)
            value = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
            result.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", value)
            value = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
            result.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", value)
            value = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
            result.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", value)
            value = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR
            ' Passed as an Integer?. When unset it boxes to Nothing, and it is not compared with
            ' EDUCATIONALHISTORY_CLASSOF.
            result.SetValueIfNotNull("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", value)
            value = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
            result.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", value)
            ' Converted with ToStorageString() before being written.
            value = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.ToStorageString()
            result.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", value)
            value = Me.EDUCATIONALHISTORY_COMMENT
            result.SetValueIfNotNull("EDUCATIONALHISTORY_COMMENT", value)
            ' Same as PHONES: Nothing passes through, and elements must be non-Nothing.
            value = Me.AFFILIATEDADDITIONALINFORMATION
            If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                Dim valuesN As System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim dataItemN As ConstituentBatchRowEditForm9Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM
                Dim dfiN As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                For Each dataItemN In CType(value, System.Collections.IEnumerable)
                    ' Each affiliated child passes ID and its three catalog IDs. Unset ones box to
                    ' Nothing.
                    dfiN = dataItemN.BuildDataFormItemForSave()
                    valuesN.Add(dfiN)
                Next
                value = valuesN.ToArray()
            End If
            result.SetValueIfNotNull("AFFILIATEDADDITIONALINFORMATION", value)
            ' Same as PHONES: Nothing passes through, and elements must be non-Nothing.
            value = Me.UNAFFILIATEDADDITIONALINFORMATION
            If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                Dim valuesN As System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim dataItemN As ConstituentBatchRowEditForm9Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
                Dim dfiN As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                For Each dataItemN In CType(value, System.Collections.IEnumerable)
                    ' Each unaffiliated child passes ID and its three code IDs. Unset ones box to
                    ' Nothing.
                    dfiN = dataItemN.BuildDataFormItemForSave()
                    valuesN.Add(dfiN)
                Next
                value = valuesN.ToArray()
            End If
            result.SetValueIfNotNull("UNAFFILIATEDADDITIONALINFORMATION", value)
            ' Same as PHONES. Each element converts its own FuzzyDate fields to storage strings.
            value = Me.EDUCATIONALINVOLVEMENT
            If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                Dim valuesN As System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim dataItemN As ConstituentBatchRowEditForm9Data.EDUCATIONALINVOLVEMENT_DATAITEM
                Dim dfiN As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                For Each dataItemN In CType(value, System.Collections.IEnumerable)
                    ' Each involvement child calls ToStorageString() on its own DATEFROM and
                    ' DATETO before writing them.
                    dfiN = dataItemN.BuildDataFormItemForSave()
                    valuesN.Add(dfiN)
                Next
                value = valuesN.ToArray()
            End If
            result.SetValueIfNotNull("EDUCATIONALINVOLVEMENT", value)
            ' EDUCATIONALHISTORY_DATEGRADUATED and EDUCATIONALHISTORY_DATELEFT are both converted
            ' with ToStorageString(), whether or not they were set.
            value = Me.EDUCATIONALHISTORY_DATEGRADUATED.ToStorageString()
            result.SetValueIfNotNull("EDUCATIONALHISTORY_DATEGRADUATED", value)
            value = Me.EDUCATIONALHISTORY_DATELEFT.ToStorageString()
            result.SetValueIfNotNull("EDUCATIONALHISTORY_DATELEFT", value)
            value = Me.EDUCATIONALHISTORY_LEVELCODEID
            result.SetValueIfNotNull("EDUCATIONALHISTORY_LEVELCODEID", value)
            value = Me.EDUCATIONALHISTORY_REASONCODEID
            result.SetValueIfNotNull("EDUCATIONALHISTORY_REASONCODEID", value)
            ' Same as PHONES: Nothing passes through, and elements must be non-Nothing.
            value = Me.ALTERNATELOOKUPIDS
            If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                Dim valuesN As System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim dataItemN As ConstituentBatchRowEditForm9Data.ALTERNATELOOKUPIDS_DATAITEM
                Dim dfiN As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                For Each dataItemN In CType(value, System.Collections.IEnumerable)
                    ' Each lookup child passes ID, its type code ID and the lookup text as stored.
                    dfiN = dataItemN.BuildDataFormItemForSave()
                    valuesN.Add(dfiN)
                Next
                value = valuesN.ToArray()
            End If
            result.SetValueIfNotNull("ALTERNATELOOKUPIDS", value)
            value = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION
            ' Written before ISPRIMARYORGANIZATION. The two flags go under separate keys.
            result.SetValueIfNotNull("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", value)
            value = Me.ISPRIMARYORGANIZATION
            result.SetValueIfNotNull("ISPRIMARYORGANIZATION", value)
            value = Me.CONSTITUENT_SITEID
            result.SetValueIfNotNull("CONSTITUENT_SITEID", value)
            ' Same as PHONES. Every element sends both of its enum fields.
            value = Me.TAXDECLARATIONS
            If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                Dim valuesN As System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim dataItemN As ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM
                Dim dfiN As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                For Each dataItemN In CType(value, System.Collections.IEnumerable)
                    ' Each tax child passes DECLARATIONINDICATORCODE and PAYSTAXCODE as boxed
                    ' enums, so neither reaches SetValueIfNotNull as Nothing.
                    dfiN = dataItemN.BuildDataFormItemForSave()
                    valuesN.Add(dfiN)
                Next
                value = valuesN.ToArray()
            End If
            result.SetValueIfNotNull("TAXDECLARATIONS", value)
            ' Sent as a Date?, unlike ADDRESS_STARTDATE, which goes out as a MonthDay storage
            ' string.
            value = Me.ADDRESS_HISTORICALSTARTDATE
            result.SetValueIfNotNull("ADDRESS_HISTORICALSTARTDATE", value)

            ' The finished item holds whatever SetValueIfNotNull kept for each key. What that
            ' method does with Nothing decides which keys appear in it.
            Return result
        End Function

        ''' <summary>
        ''' Public reload entry. It merges exactly like SetValues, so fields absent from
        ''' dataFormItem keep their current values. Unlike the constructors, it does not skip a
        ''' Nothing item.
        ''' </summary>
        Public Overloads Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

            ' This is the overridable base member, so callers holding only the base type reach
            ' this class's merge rules through it.
            SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' One phone entry within PHONES. Its SetValues and BuildDataFormItemForSave are Friend, so
        ''' code outside the assembly fills items through New() and the property setters. Loading
        ''' and saving happen only through the parent.
        ''' </summary>
        Public NotInheritable Class PHONES_DATAITEM

            Private _ID As Global.System.Guid?
            ''' <summary>
            ''' The phone's own ID. A phone added in code has none until one is set, and without one
            ''' it boxes to Nothing on save.
            ''' </summary>
            Public Property ID As Global.System.Guid?
                Get
                    Return Me._ID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._ID = value
                End Set
            End Property

            Private _PHONETYPECODEID As Global.System.Guid?
            ''' <summary>
            ''' The phone type code, loaded from a Guid read and not checked against NUMBER.
            ''' </summary>
            Public Property PHONETYPECODEID As Global.System.Guid?
                Get
                    Return Me._PHONETYPECODEID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._PHONETYPECODEID = value
                End Set
            End Property

            Private _NUMBER As String
            ''' <summary>
            ''' The number is kept as text, so separators, spaces and a leading plus sign pass
            ''' through unchanged.
            ''' </summary>
            Public Property NUMBER As String
                Get
                    Return Me._NUMBER
                End Get
                Set(ByVal value As String)
                    Me._NUMBER = value
                End Set
            End Property

            Private _ISPRIMARY As Global.System.Nullable(Of Boolean)
            ''' <summary>
            ''' Each phone has its own flag. Neither this class nor the parent limits the primary
            ''' flag to one phone, so two True flags are both sent.
            ''' </summary>
            Public Property ISPRIMARY As Global.System.Nullable(Of Boolean)
                Get
                    Return Me._ISPRIMARY
                End Get
                Set(ByVal value As Global.System.Nullable(Of Boolean))
                    Me._ISPRIMARY = value
                End Set
            End Property

            Private _SEQUENCE As Global.System.Nullable(Of Integer)
            ''' <summary>
            ''' An Integer? for each phone. It is not renumbered from the array index, so PHONES(0)
            ''' may carry SEQUENCE 3.
            ''' </summary>
            Public Property SEQUENCE As Global.System.Nullable(Of Integer)
                Get
                    Return Me._SEQUENCE
                End Get
                Set(ByVal value As Global.System.Nullable(Of Integer))
                    Me._SEQUENCE = value
                End Set
            End Property

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New() 'avoid exposing a constructor that has a DataFormItem parameter
                ' Calls the parameterless Object constructor, so the item starts with every
                ' property Nothing.
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Uses the same merge rule as the parent. The parent always calls this on a freshly
            ''' constructed item, so a key absent from dfi leaves that property Nothing.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                ' value and dataFormFieldValue serve only the SEQUENCE block below. The other
                ' reads go through typed variables.
                Dim value As System.Object = Nothing
                Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim stringValue As String = Nothing
                Dim guidValue As System.Guid = Nothing
                ' ID is read first. A missing ID leaves it Nothing, and the parent's save then
                ' passes Nothing for this phone's ID.
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue) Then
                    Me.PHONETYPECODEID = guidValue
                End If
                stringValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("NUMBER", stringValue) Then
                    Me.NUMBER = stringValue
                End If
                ' booleanValue starts as False, and only a successful read assigns it to
                ' ISPRIMARY.
                Dim booleanValue As Boolean = Nothing
                If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", booleanValue) Then
                    Me.ISPRIMARY = booleanValue
                End If
                value = Nothing
                dataFormFieldValue = Nothing
                ' SEQUENCE may arrive as text or as a boxed Integer. Nothing and DBNull leave it
                ' Nothing on a fresh item.
                If dfi.TryGetValue("SEQUENCE", dataFormFieldValue) Then
                    If dataFormFieldValue IsNot Nothing Then
                        value = dataFormFieldValue.Value
                        If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                            If TypeOf (value) Is String Then
                                ' Text is parsed through DataListStringValueToInt and stored with
                                ' no range check.
                                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(value, System.String))
                            Else
                                ' A boxed Integer is unboxed by the CType, so a boxed 2 gives
                                ' SEQUENCE 2.
                                Me.SEQUENCE = CType(value, System.Nullable(Of Integer))
                            End If
                        End If
                    End If
                End If

            End Sub

            ''' <summary>
            ''' Builds the child item for one phone. Unset Guid?, Boolean? and Integer? properties
            ''' box to Nothing before reaching SetValueIfNotNull.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                ' A new item is made for each phone on each save. The parent collects these into
                ' the array it passes under PHONES.
                Dim result As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim value As System.Object = Nothing

                value = Me.ID
                result.SetValueIfNotNull("ID", value)
                value = Me.PHONETYPECODEID
                result.SetValueIfNotNull("PHONETYPECODEID", value)
                value = Me.NUMBER
                result.SetValueIfNotNull("NUMBER", value)
                value = Me.ISPRIMARY
                ' ISPRIMARY boxes to Nothing when unset, and False is passed as False.
                result.SetValueIfNotNull("ISPRIMARY", value)
                value = Me.SEQUENCE
                result.SetValueIfNotNull("SEQUENCE", value)

                Return result
            End Function

        End Class

        ''' <summary>
        ''' One constituency entry within CONSTITUENCY. DATEFROM and DATETO are plain Date? values,
        ''' unlike the FuzzyDate pair in EDUCATIONALINVOLVEMENT_DATAITEM, and nothing here checks
        ''' their order.
        ''' </summary>
        Public NotInheritable Class CONSTITUENCY_DATAITEM

            Private _ID As Global.System.Guid?
            ''' <summary>
            ''' The constituency entry's own ID. It stays Nothing for an entry added in code until
            ''' one is assigned.
            ''' </summary>
            Public Property ID As Global.System.Guid?
                Get
                    Return Me._ID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._ID = value
                End Set
            End Property

            Private _CONSTITUENCYCODEID As Global.System.Guid?
            ''' <summary>
            ''' The constituency code for the entry. This class does not check it for duplicates
            ''' across entries.
            ''' </summary>
            Public Property CONSTITUENCYCODEID As Global.System.Guid?
                Get
                    Return Me._CONSTITUENCYCODEID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._CONSTITUENCYCODEID = value
                End Set
            End Property

            Private _DATEFROM As Global.System.Nullable(Of Date)
            ''' <summary>
            ''' A plain Date?, keeping its time part and Kind as given. It is not compared with
            ''' DATETO.
            ''' </summary>
            Public Property DATEFROM As Global.System.Nullable(Of Date)
                Get
                    Return Me._DATEFROM
                End Get
                Set(ByVal value As Global.System.Nullable(Of Date))
                    Me._DATEFROM = value
                End Set
            End Property

            Private _DATETO As Global.System.Nullable(Of Date)
            ''' <summary>
            ''' A plain Date?, independent of DATEFROM. An entry may carry an end date without a
            ''' start date.
            ''' </summary>
            Public Property DATETO As Global.System.Nullable(Of Date)
                Get
                    Return Me._DATETO
                End Get
                Set(ByVal value As Global.System.Nullable(Of Date))
                    Me._DATETO = value
                End Set
            End Property

            Private _SEQUENCE As Global.System.Nullable(Of Integer)
            ''' <summary>
            ''' An Integer? for each entry, not derived from the entry's index in CONSTITUENCY.
            ''' </summary>
            Public Property SEQUENCE As Global.System.Nullable(Of Integer)
                Get
                    Return Me._SEQUENCE
                End Get
                Set(ByVal value As Global.System.Nullable(Of Integer))
                    Me._SEQUENCE = value
                End Set
            End Property

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New() 'avoid exposing a constructor that has a DataFormItem parameter
                ' Calls the parameterless Object constructor, so the entry starts with every
                ' property Nothing.
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Loaded on a fresh item by the parent, so any key not found stays Nothing.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As System.Object = Nothing
                Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As System.Guid = Nothing
                ' The Guid read widens to Guid?, so a found ID always gives a value.
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", guidValue) Then
                    Me.CONSTITUENCYCODEID = guidValue
                End If
                ' DATEFROM and DATETO are plain Date? reads, with no text parsing step.
                Dim dateValue As System.Nullable(Of Date)
                If dfi.TryGetValueForPropertyAssignment("DATEFROM", dateValue) Then
                    Me.DATEFROM = dateValue
                End If
                If dfi.TryGetValueForPropertyAssignment("DATETO", dateValue) Then
                    Me.DATETO = dateValue
                End If
                value = Nothing
                dataFormFieldValue = Nothing
                ' SEQUENCE takes the text-or-object path, as it does in the phone item.
                If dfi.TryGetValue("SEQUENCE", dataFormFieldValue) Then
                    If dataFormFieldValue IsNot Nothing Then
                        value = dataFormFieldValue.Value
                        If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                            If TypeOf (value) Is String Then
                                ' Text is parsed through DataListStringValueToInt. A boxed Integer
                                ' takes the CType branch below.
                                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(value, System.String))
                            Else
                                Me.SEQUENCE = CType(value, System.Nullable(Of Integer))
                            End If
                        End If
                    End If
                End If

            End Sub

            ''' <summary>
            ''' Builds one constituency child item. Unset Guid?, Date? and Integer? properties box
            ''' to Nothing before reaching SetValueIfNotNull.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim result As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim value As System.Object = Nothing

                value = Me.ID
                result.SetValueIfNotNull("ID", value)
                value = Me.CONSTITUENCYCODEID
                result.SetValueIfNotNull("CONSTITUENCYCODEID", value)
                value = Me.DATEFROM
                ' DATEFROM is passed as a Date?, not as a storage string, unlike the FuzzyDate
                ' pair in EDUCATIONALINVOLVEMENT_DATAITEM.
                result.SetValueIfNotNull("DATEFROM", value)
                value = Me.DATETO
                result.SetValueIfNotNull("DATETO", value)
                value = Me.SEQUENCE
                result.SetValueIfNotNull("SEQUENCE", value)

                Return result
            End Function

        End Class

        ''' <summary>
        ''' One interest entry within INTEREST: an interest code ID and a free-text NOTE, with no
        ''' dates or ordering field.
        ''' </summary>
        Public NotInheritable Class INTEREST_DATAITEM

            Private _ID As Global.System.Guid?
            ''' <summary>
            ''' The interest entry's own ID, Nothing until it is loaded or set.
            ''' </summary>
            Public Property ID As Global.System.Guid?
                Get
                    Return Me._ID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._ID = value
                End Set
            End Property

            Private _CONSTITUENTINTERESTCODEID As Global.System.Guid?
            ''' <summary>
            ''' The interest code for the entry. Entries with the same code are not merged here.
            ''' </summary>
            Public Property CONSTITUENTINTERESTCODEID As Global.System.Guid?
                Get
                    Return Me._CONSTITUENTINTERESTCODEID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._CONSTITUENTINTERESTCODEID = value
                End Set
            End Property

            Private _NOTE As String
            ''' <summary>
            ''' Free text, sent as given. Nothing and an empty string reach save differently.
            ''' </summary>
            Public Property NOTE As String
                Get
                    Return Me._NOTE
                End Get
                Set(ByVal value As String)
                    Me._NOTE = value
                End Set
            End Property

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New() 'avoid exposing a constructor that has a DataFormItem parameter
                ' Calls the parameterless Object constructor, so the entry starts with every
                ' property Nothing.
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Reads ID, CONSTITUENTINTERESTCODEID and NOTE. Each is set only when its key is
            ''' found.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As System.Object = Nothing
                Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim stringValue As String = Nothing
                Dim guidValue As System.Guid = Nothing
                ' Loaded on a fresh item by the parent, so keys not found stay Nothing.
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", guidValue) Then
                    Me.CONSTITUENTINTERESTCODEID = guidValue
                End If
                stringValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("NOTE", stringValue) Then
                    Me.NOTE = stringValue
                End If

            End Sub

            ''' <summary>
            ''' Builds one interest child item. Unset Guid? values box to Nothing, and NOTE is
            ''' passed as the stored string.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim result As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim value As System.Object = Nothing

                value = Me.ID
                result.SetValueIfNotNull("ID", value)
                value = Me.CONSTITUENTINTERESTCODEID
                result.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", value)
                value = Me.NOTE
                result.SetValueIfNotNull("NOTE", value)

                Return result
            End Function

        End Class

        ''' <summary>
        ''' One group member within GROUPMEMBERS. Unlike the other child items it carries no ID of
        ''' its own, only CONSTITUENTID and ISPRIMARY.
        ''' </summary>
        Public NotInheritable Class GROUPMEMBERS_DATAITEM

            Private _CONSTITUENTID As Global.System.Guid?
            ''' <summary>
            ''' The member's constituent ID. This class does not check it for duplicates across
            ''' GROUPMEMBERS.
            ''' </summary>
            Public Property CONSTITUENTID As Global.System.Guid?
                Get
                    Return Me._CONSTITUENTID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._CONSTITUENTID = value
                End Set
            End Property

            Private _ISPRIMARY As Global.System.Nullable(Of Boolean)
            ''' <summary>
            ''' A per-member flag. Nothing here keeps at most one member marked primary.
            ''' </summary>
            Public Property ISPRIMARY As Global.System.Nullable(Of Boolean)
                Get
                    Return Me._ISPRIMARY
                End Get
                Set(ByVal value As Global.System.Nullable(Of Boolean))
                    Me._ISPRIMARY = value
                End Set
            End Property

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New() 'avoid exposing a constructor that has a DataFormItem parameter
                ' Calls the parameterless Object constructor, so the item starts with both
                ' properties Nothing.
                MyBase.New()
            End Sub

            ''' <summary>
            ''' ISPRIMARY widens from Boolean, so after a successful read it is True or False; an
            ''' absent key leaves it Nothing.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As System.Object = Nothing
                Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As System.Guid = Nothing
                ' A found CONSTITUENTID always gives a value, because the Guid read widens to
                ' Guid?.
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
                    Me.CONSTITUENTID = guidValue
                End If
                Dim booleanValue As Boolean = Nothing
                If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", booleanValue) Then
                    Me.ISPRIMARY = booleanValue
                End If

            End Sub

            ''' <summary>
            ''' Builds one group member child item with just two keys, CONSTITUENTID and ISPRIMARY.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim result As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim value As System.Object = Nothing

                value = Me.CONSTITUENTID
                ' CONSTITUENTID boxes to Nothing when unset.
                result.SetValueIfNotNull("CONSTITUENTID", value)
                value = Me.ISPRIMARY
                result.SetValueIfNotNull("ISPRIMARY", value)

                Return result
            End Function

        End Class

        ''' <summary>
        ''' One entry within AFFILIATEDADDITIONALINFORMATION, holding three catalog IDs.
        ''' UNAFFILIATEDADDITIONALINFORMATION_DATAITEM fills the same three slots (college,
        ''' department, degree type) with code IDs instead.
        ''' </summary>
        Public NotInheritable Class AFFILIATEDADDITIONALINFORMATION_DATAITEM

            Private _ID As Global.System.Guid?
            ''' <summary>
            ''' The entry's own ID, Nothing until it is loaded or set.
            ''' </summary>
            Public Property ID As Global.System.Guid?
                Get
                    Return Me._ID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._ID = value
                End Set
            End Property

            Private _ACADEMICCATALOGCOLLEGEID As Global.System.Guid?
            ''' <summary>
            ''' The catalog college ID. It is not checked against the department or degree type IDs.
            ''' </summary>
            Public Property ACADEMICCATALOGCOLLEGEID As Global.System.Guid?
                Get
                    Return Me._ACADEMICCATALOGCOLLEGEID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._ACADEMICCATALOGCOLLEGEID = value
                End Set
            End Property

            Private _ACADEMICCATALOGDEPARTMENTID As Global.System.Guid?
            ''' <summary>
            ''' The catalog department ID, loaded and saved independently of the college ID.
            ''' </summary>
            Public Property ACADEMICCATALOGDEPARTMENTID As Global.System.Guid?
                Get
                    Return Me._ACADEMICCATALOGDEPARTMENTID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._ACADEMICCATALOGDEPARTMENTID = value
                End Set
            End Property

            Private _ACADEMICCATALOGDEGREETYPEID As Global.System.Guid?
            ''' <summary>
            ''' The catalog degree type ID, loaded and saved independently of the other two catalog
            ''' IDs.
            ''' </summary>
            Public Property ACADEMICCATALOGDEGREETYPEID As Global.System.Guid?
                Get
                    Return Me._ACADEMICCATALOGDEGREETYPEID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._ACADEMICCATALOGDEGREETYPEID = value
                End Set
            End Property

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New() 'avoid exposing a constructor that has a DataFormItem parameter
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Guid reads widen to Guid?, so a found key always gives a value, and a missing one
            ''' leaves Nothing.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As System.Object = Nothing
                Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As System.Guid = Nothing
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", guidValue) Then
                    Me.ACADEMICCATALOGCOLLEGEID = guidValue
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", guidValue) Then
                    Me.ACADEMICCATALOGDEPARTMENTID = guidValue
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEGREETYPEID", guidValue) Then
                    Me.ACADEMICCATALOGDEGREETYPEID = guidValue
                End If

            End Sub

            ''' <summary>
            ''' Builds one affiliated child item. Each of the four Guid? properties boxes to Nothing
            ''' when unset.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim result As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim value As System.Object = Nothing

                value = Me.ID
                result.SetValueIfNotNull("ID", value)
                value = Me.ACADEMICCATALOGCOLLEGEID
                result.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", value)
                value = Me.ACADEMICCATALOGDEPARTMENTID
                result.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", value)
                value = Me.ACADEMICCATALOGDEGREETYPEID
                result.SetValueIfNotNull("ACADEMICCATALOGDEGREETYPEID", value)

                Return result
            End Function

        End Class

        ''' <summary>
        ''' One entry within UNAFFILIATEDADDITIONALINFORMATION. It has code IDs in the slots where
        ''' the affiliated item has catalog IDs.
        ''' </summary>
        Public NotInheritable Class UNAFFILIATEDADDITIONALINFORMATION_DATAITEM

            Private _ID As Global.System.Guid?
            ''' <summary>
            ''' The entry's own ID, Nothing until it is loaded or set.
            ''' </summary>
            Public Property ID As Global.System.Guid?
                Get
                    Return Me._ID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._ID = value
                End Set
            End Property

            Private _EDUCATIONALCOLLEGECODEID As Global.System.Guid?
            ''' <summary>
            ''' The college code ID, stored independently of the department and degree type codes.
            ''' </summary>
            Public Property EDUCATIONALCOLLEGECODEID As Global.System.Guid?
                Get
                    Return Me._EDUCATIONALCOLLEGECODEID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._EDUCATIONALCOLLEGECODEID = value
                End Set
            End Property

            Private _EDUCATIONALDEPARTMENTCODEID As Global.System.Guid?
            ''' <summary>
            ''' The department code ID, loaded and saved on its own key.
            ''' </summary>
            Public Property EDUCATIONALDEPARTMENTCODEID As Global.System.Guid?
                Get
                    Return Me._EDUCATIONALDEPARTMENTCODEID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._EDUCATIONALDEPARTMENTCODEID = value
                End Set
            End Property

            Private _EDUCATIONALDEGREETYPECODEID As Global.System.Guid?
            ''' <summary>
            ''' The degree type code ID, loaded and saved on its own key.
            ''' </summary>
            Public Property EDUCATIONALDEGREETYPECODEID As Global.System.Guid?
                Get
                    Return Me._EDUCATIONALDEGREETYPECODEID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._EDUCATIONALDEGREETYPECODEID = value
                End Set
            End Property

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New() 'avoid exposing a constructor that has a DataFormItem parameter
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Guid reads widen to Guid?, so a found key always gives a value, and a missing one
            ''' leaves Nothing.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As System.Object = Nothing
                Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As System.Guid = Nothing
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", guidValue) Then
                    Me.EDUCATIONALCOLLEGECODEID = guidValue
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", guidValue) Then
                    Me.EDUCATIONALDEPARTMENTCODEID = guidValue
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEGREETYPECODEID", guidValue) Then
                    Me.EDUCATIONALDEGREETYPECODEID = guidValue
                End If

            End Sub

            ''' <summary>
            ''' Builds one unaffiliated child item. Each of the four Guid? properties boxes to
            ''' Nothing when unset.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim result As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim value As System.Object = Nothing

                value = Me.ID
                result.SetValueIfNotNull("ID", value)
                value = Me.EDUCATIONALCOLLEGECODEID
                result.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", value)
                value = Me.EDUCATIONALDEPARTMENTCODEID
                result.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", value)
                value = Me.EDUCATIONALDEGREETYPECODEID
                result.SetValueIfNotNull("EDUCATIONALDEGREETYPECODEID", value)

                Return result
            End Function

        End Class

        ''' <summary>
        ''' One entry within EDUCATIONALINVOLVEMENT. Its DATEFROM and DATETO are FuzzyDate values,
        ''' so they take the text-or-object path on load and are saved as storage strings.
        ''' </summary>
        Public NotInheritable Class EDUCATIONALINVOLVEMENT_DATAITEM

            Private _ID As Global.System.Guid?
            ''' <summary>
            ''' The involvement entry's own ID, Nothing until it is loaded or set.
            ''' </summary>
            Public Property ID As Global.System.Guid?
                Get
                    Return Me._ID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._ID = value
                End Set
            End Property

            Private _EDUCATIONALINVOLVEMENTTYPECODEID As Global.System.Guid?
            ''' <summary>
            ''' The involvement type code, stored independently of the involvement name ID.
            ''' </summary>
            Public Property EDUCATIONALINVOLVEMENTTYPECODEID As Global.System.Guid?
                Get
                    Return Me._EDUCATIONALINVOLVEMENTTYPECODEID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._EDUCATIONALINVOLVEMENTTYPECODEID = value
                End Set
            End Property

            Private _EDUCATIONALINVOLVEMENTNAMEID As Global.System.Guid?
            ''' <summary>
            ''' The involvement name ID, loaded and saved on its own key.
            ''' </summary>
            Public Property EDUCATIONALINVOLVEMENTNAMEID As Global.System.Guid?
                Get
                    Return Me._EDUCATIONALINVOLVEMENTNAMEID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._EDUCATIONALINVOLVEMENTNAMEID = value
                End Set
            End Property

            Private _DATEFROM As Global.Eltelix.DorveTec.FuzzyDate
            ''' <summary>
            ''' A FuzzyDate for each entry. The setter stores it as given, with no check against
            ''' DATETO.
            ''' </summary>
            Public Property DATEFROM As Global.Eltelix.DorveTec.FuzzyDate
                Get
                    Return Me._DATEFROM
                End Get
                Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                    Me._DATEFROM = value
                End Set
            End Property

            Private _DATETO As Global.Eltelix.DorveTec.FuzzyDate
            ''' <summary>
            ''' A FuzzyDate for each entry, loaded and saved independently of DATEFROM.
            ''' </summary>
            Public Property DATETO As Global.Eltelix.DorveTec.FuzzyDate
                Get
                    Return Me._DATETO
                End Get
                Set(ByVal value As Global.Eltelix.DorveTec.FuzzyDate)
                    Me._DATETO = value
                End Set
            End Property

            Private _EDUCATIONALINSTITUTIONID As Global.System.Guid?
            ''' <summary>
            ''' The institution ID for each entry. It is not compared with the parent's
            ''' EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.
            ''' </summary>
            Public Property EDUCATIONALINSTITUTIONID As Global.System.Guid?
                Get
                    Return Me._EDUCATIONALINSTITUTIONID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._EDUCATIONALINSTITUTIONID = value
                End Set
            End Property

            Private _COMMENT As String
            ''' <summary>
            ''' Free text for each entry, sent as given.
            ''' </summary>
            Public Property COMMENT As String
                Get
                    Return Me._COMMENT
                End Get
                Set(ByVal value As String)
                    Me._COMMENT = value
                End Set
            End Property

            Private _EDUCATIONALINVOLVEMENTAWARDCODEID As Global.System.Guid?
            ''' <summary>
            ''' The award code for each entry, stored apart from the parent's
            ''' EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.
            ''' </summary>
            Public Property EDUCATIONALINVOLVEMENTAWARDCODEID As Global.System.Guid?
                Get
                    Return Me._EDUCATIONALINVOLVEMENTAWARDCODEID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._EDUCATIONALINVOLVEMENTAWARDCODEID = value
                End Set
            End Property

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New() 'avoid exposing a constructor that has a DataFormItem parameter
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Loaded on a fresh item by the parent. FuzzyDate fields take the text-or-object path,
            ''' while Guid and string fields are read directly.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As System.Object = Nothing
                Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim stringValue As String = Nothing
                Dim guidValue As System.Guid = Nothing
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTTYPECODEID", guidValue) Then
                    Me.EDUCATIONALINVOLVEMENTTYPECODEID = guidValue
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTNAMEID", guidValue) Then
                    Me.EDUCATIONALINVOLVEMENTNAMEID = guidValue
                End If
                value = Nothing
                dataFormFieldValue = Nothing
                ' Text goes through DataListStringValueToFuzzyDate; a FuzzyDate object is cast
                ' directly. Nothing and DBNull leave DATEFROM at its default on a fresh item.
                If dfi.TryGetValue("DATEFROM", dataFormFieldValue) Then
                    If dataFormFieldValue IsNot Nothing Then
                        value = dataFormFieldValue.Value
                        If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                            If TypeOf (value) Is String Then
                                Me.DATEFROM = DataListUtility.DataListStringValueToFuzzyDate(CType(value, System.String))
                            Else
                                Me.DATEFROM = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                            End If
                        End If
                    End If
                End If
                value = Nothing
                dataFormFieldValue = Nothing
                ' DATETO takes the same text-or-object path as DATEFROM above. Nothing and DBNull
                ' leave it at its default.
                If dfi.TryGetValue("DATETO", dataFormFieldValue) Then
                    If dataFormFieldValue IsNot Nothing Then
                        value = dataFormFieldValue.Value
                        If value IsNot Nothing AndAlso Object.ReferenceEquals(value, System.DBNull.Value) = False Then
                            If TypeOf (value) Is String Then
                                ' Text is parsed through DataListStringValueToFuzzyDate. A
                                ' FuzzyDate object takes the cast below.
                                Me.DATETO = DataListUtility.DataListStringValueToFuzzyDate(CType(value, System.String))
                            Else
                                Me.DATETO = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                            End If
                        End If
                    End If
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONID", guidValue) Then
                    Me.EDUCATIONALINSTITUTIONID = guidValue
                End If
                stringValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("COMMENT", stringValue) Then
                    Me.COMMENT = stringValue
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTAWARDCODEID", guidValue) Then
                    Me.EDUCATIONALINVOLVEMENTAWARDCODEID = guidValue
                End If

            End Sub

            ''' <summary>
            ''' Builds one involvement child item. The Guid? and string properties are passed as
            ''' they stand, and the two dates become storage strings.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim result As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim value As System.Object = Nothing

                value = Me.ID
                result.SetValueIfNotNull("ID", value)
                value = Me.EDUCATIONALINVOLVEMENTTYPECODEID
                result.SetValueIfNotNull("EDUCATIONALINVOLVEMENTTYPECODEID", value)
                value = Me.EDUCATIONALINVOLVEMENTNAMEID
                result.SetValueIfNotNull("EDUCATIONALINVOLVEMENTNAMEID", value)
                ' DATEFROM and DATETO are sent as storage strings even when never set. What that
                ' string is for an unset FuzzyDate is up to FuzzyDate.
                value = Me.DATEFROM.ToStorageString()
                result.SetValueIfNotNull("DATEFROM", value)
                value = Me.DATETO.ToStorageString()
                result.SetValueIfNotNull("DATETO", value)
                value = Me.EDUCATIONALINSTITUTIONID
                result.SetValueIfNotNull("EDUCATIONALINSTITUTIONID", value)
                value = Me.COMMENT
                result.SetValueIfNotNull("COMMENT", value)
                value = Me.EDUCATIONALINVOLVEMENTAWARDCODEID
                result.SetValueIfNotNull("EDUCATIONALINVOLVEMENTAWARDCODEID", value)

                Return result
            End Function

        End Class

        ''' <summary>
        ''' One alternate lookup ID within ALTERNATELOOKUPIDS: a type code ID and the ID text, kept
        ''' as a string.
        ''' </summary>
        Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM

            Private _ID As Global.System.Guid?
            ''' <summary>
            ''' The lookup entry's own ID, Nothing until it is loaded or set.
            ''' </summary>
            Public Property ID As Global.System.Guid?
                Get
                    Return Me._ID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._ID = value
                End Set
            End Property

            Private _ALTERNATELOOKUPIDTYPECODEID As Global.System.Guid?
            ''' <summary>
            ''' The type code for the lookup ID. It is not checked for duplicates across entries.
            ''' </summary>
            Public Property ALTERNATELOOKUPIDTYPECODEID As Global.System.Guid?
                Get
                    Return Me._ALTERNATELOOKUPIDTYPECODEID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._ALTERNATELOOKUPIDTYPECODEID = value
                End Set
            End Property

            Private _ALTERNATELOOKUPID As String
            ''' <summary>
            ''' The lookup text as a string, so leading zeros and letters are kept exactly as given.
            ''' </summary>
            Public Property ALTERNATELOOKUPID As String
                Get
                    Return Me._ALTERNATELOOKUPID
                End Get
                Set(ByVal value As String)
                    Me._ALTERNATELOOKUPID = value
                End Set
            End Property

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New() 'avoid exposing a constructor that has a DataFormItem parameter
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Loaded on a fresh item by the parent. ALTERNATELOOKUPID is kept as the string given.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As System.Object = Nothing
                Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim stringValue As String = Nothing
                Dim guidValue As System.Guid = Nothing
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", guidValue) Then
                    Me.ALTERNATELOOKUPIDTYPECODEID = guidValue
                End If
                stringValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", stringValue) Then
                    Me.ALTERNATELOOKUPID = stringValue
                End If

            End Sub

            ''' <summary>
            ''' Builds one lookup child item with ID, type code ID and the lookup text.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim result As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim value As System.Object = Nothing

                value = Me.ID
                result.SetValueIfNotNull("ID", value)
                value = Me.ALTERNATELOOKUPIDTYPECODEID
                result.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", value)
                value = Me.ALTERNATELOOKUPID
                result.SetValueIfNotNull("ALTERNATELOOKUPID", value)

                Return result
            End Function

        End Class

        ''' <summary>
        ''' One tax declaration within TAXDECLARATIONS. The three Date? fields are read as plain
        ''' dates and are not checked against each other here, so DECLARATIONENDS before
        ''' DECLARATIONSTARTS is passed on as given.
        ''' </summary>
        Public NotInheritable Class TAXDECLARATIONS_DATAITEM
            ''' <summary>
            ''' Travels as a byte: Written 0, Oral 1, Internet 2. Inserting a member before Internet
            ''' would shift the meaning of stored values.
            ''' </summary>
            Public Enum DECLARATIONINDICATORCODEVALUES
                Written = 0
                Oral
                Internet
            End Enum
            ''' <summary>
            ''' No 0, Yes 1, Unknown 2. The field below starts at Unknown rather than at the 0
            ''' default, so an unset item does not read as No.
            ''' </summary>
            Public Enum PAYSTAXCODEVALUES
                No = 0
                Yes
                Unknown
            End Enum

            Private _ID As Global.System.Guid?
            ''' <summary>
            ''' The declaration's own ID, Nothing until it is loaded or set.
            ''' </summary>
            Public Property ID As Global.System.Guid?
                Get
                    Return Me._ID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._ID = value
                End Set
            End Property

            Private _CHARITYCLAIMREFERENCENUMBERID As Global.System.Guid?
            ''' <summary>
            ''' The charity claim reference ID for the declaration, loaded and saved on its own key.
            ''' </summary>
            Public Property CHARITYCLAIMREFERENCENUMBERID As Global.System.Guid?
                Get
                    Return Me._CHARITYCLAIMREFERENCENUMBERID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._CHARITYCLAIMREFERENCENUMBERID = value
                End Set
            End Property

            Private _DECLARATIONMADE As Global.System.Nullable(Of Date)
            ''' <summary>
            ''' A plain Date? for when the declaration was made. It is not compared with
            ''' DECLARATIONSTARTS.
            ''' </summary>
            Public Property DECLARATIONMADE As Global.System.Nullable(Of Date)
                Get
                    Return Me._DECLARATIONMADE
                End Get
                Set(ByVal value As Global.System.Nullable(Of Date))
                    Me._DECLARATIONMADE = value
                End Set
            End Property

            Private _DECLARATIONSTARTS As Global.System.Nullable(Of Date)
            ''' <summary>
            ''' A plain Date?, keeping its time part and Kind as given.
            ''' </summary>
            Public Property DECLARATIONSTARTS As Global.System.Nullable(Of Date)
                Get
                    Return Me._DECLARATIONSTARTS
                End Get
                Set(ByVal value As Global.System.Nullable(Of Date))
                    Me._DECLARATIONSTARTS = value
                End Set
            End Property

            Private _DECLARATIONENDS As Global.System.Nullable(Of Date)
            ''' <summary>
            ''' A plain Date?. It may be left Nothing while DECLARATIONSTARTS is set.
            ''' </summary>
            Public Property DECLARATIONENDS As Global.System.Nullable(Of Date)
                Get
                    Return Me._DECLARATIONENDS
                End Get
                Set(ByVal value As Global.System.Nullable(Of Date))
                    Me._DECLARATIONENDS = value
                End Set
            End Property

            ''' <summary>
            ''' Written is 0, the same value the field would hold without this initializer. An
            ''' unloaded item always saves as Written.
            ''' </summary>
            Private _DECLARATIONINDICATORCODE As ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM.DECLARATIONINDICATORCODEVALUES = ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM.DECLARATIONINDICATORCODEVALUES.Written
            ''' <summary>
            ''' A pass-through with no range check, so an unnamed value assigned here is kept and
            ''' saved.
            ''' </summary>
            Public Property DECLARATIONINDICATORCODE As ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM.DECLARATIONINDICATORCODEVALUES
                Get
                    Return Me._DECLARATIONINDICATORCODE
                End Get
                Set(ByVal value As ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM.DECLARATIONINDICATORCODEVALUES)
                    Me._DECLARATIONINDICATORCODE = value
                End Set
            End Property

            Private _DECLARATIONSOURCECODEID As Global.System.Guid?
            ''' <summary>
            ''' The source code for the declaration, stored independently of
            ''' DECLARATIONINDICATORCODE.
            ''' </summary>
            Public Property DECLARATIONSOURCECODEID As Global.System.Guid?
                Get
                    Return Me._DECLARATIONSOURCECODEID
                End Get
                Set(ByVal value As Global.System.Guid?)
                    Me._DECLARATIONSOURCECODEID = value
                End Set
            End Property

            ''' <summary>
            ''' Initialized to Unknown (2), so an item made with New() and never loaded saves as
            ''' Unknown, not as No. SetValues replaces it only when PAYSTAXCODE is present in the
            ''' item.
            ''' </summary>
            Private _PAYSTAXCODE As ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM.PAYSTAXCODEVALUES = ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM.PAYSTAXCODEVALUES.Unknown
            ''' <summary>
            ''' A pass-through with no range check. Assigning No explicitly replaces the Unknown
            ''' initializer.
            ''' </summary>
            Public Property PAYSTAXCODE As ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM.PAYSTAXCODEVALUES
                Get
                    Return Me._PAYSTAXCODE
                End Get
                Set(ByVal value As ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM.PAYSTAXCODEVALUES)
                    Me._PAYSTAXCODE = value
                End Set
            End Property

            ''' <summary>
            ''' Field initializers run as part of this constructor, so PAYSTAXCODE is Unknown and
            ''' DECLARATIONINDICATORCODE is Written once it returns.
            ''' </summary>
            Public Sub New() 'avoid exposing a constructor that has a DataFormItem parameter
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Loaded on a fresh item, so PAYSTAXCODE is still at its Unknown initializer when this
            ''' starts.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As System.Object = Nothing
                Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As System.Guid = Nothing
                ' The Guid read widens to Guid?, so a found ID always gives a value.
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("CHARITYCLAIMREFERENCENUMBERID", guidValue) Then
                    Me.CHARITYCLAIMREFERENCENUMBERID = guidValue
                End If
                ' The three declaration dates are plain Date? reads, with no text parsing step.
                Dim dateValue As System.Nullable(Of Date)
                ' The three date reads fill a Nullable(Of Date) directly, with no text parse.
                If dfi.TryGetValueForPropertyAssignment("DECLARATIONMADE", dateValue) Then
                    Me.DECLARATIONMADE = dateValue
                End If
                If dfi.TryGetValueForPropertyAssignment("DECLARATIONSTARTS", dateValue) Then
                    Me.DECLARATIONSTARTS = dateValue
                End If
                If dfi.TryGetValueForPropertyAssignment("DECLARATIONENDS", dateValue) Then
                    Me.DECLARATIONENDS = dateValue
                End If
                Dim byteValue As Byte = Nothing
                ' The byte is cast without a range check, so 1 gives Oral, and a byte such as 5 is
                ' kept as an unnamed value.
                If dfi.TryGetValueForPropertyAssignment("DECLARATIONINDICATORCODE", byteValue) Then
                    ' Assigning the cast replaces the Written initializer, even when the byte is 0
                    ' and so gives Written again.
                    Me.DECLARATIONINDICATORCODE = CType(byteValue, ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM.DECLARATIONINDICATORCODEVALUES)
                End If
                guidValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("DECLARATIONSOURCECODEID", guidValue) Then
                    Me.DECLARATIONSOURCECODEID = guidValue
                End If
                byteValue = Nothing
                ' A missing PAYSTAXCODE key keeps the Unknown initializer. A present key replaces
                ' it, so a byte of 0 gives No.
                If dfi.TryGetValueForPropertyAssignment("PAYSTAXCODE", byteValue) Then
                    Me.PAYSTAXCODE = CType(byteValue, ConstituentBatchRowEditForm9Data.TAXDECLARATIONS_DATAITEM.PAYSTAXCODEVALUES)
                End If

            End Sub

            ''' <summary>
            ''' Both enum fields are always written, at their initial values if never loaded. The
            ''' Date? and Guid? fields box to Nothing when unset.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                ' Builds one tax declaration child item. The dates and IDs box to Nothing when
                ' unset.
                Dim result As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim value As System.Object = Nothing

                value = Me.ID
                result.SetValueIfNotNull("ID", value)
                value = Me.CHARITYCLAIMREFERENCENUMBERID
                result.SetValueIfNotNull("CHARITYCLAIMREFERENCENUMBERID", value)
                value = Me.DECLARATIONMADE
                result.SetValueIfNotNull("DECLARATIONMADE", value)
                value = Me.DECLARATIONSTARTS
                result.SetValueIfNotNull("DECLARATIONSTARTS", value)
                value = Me.DECLARATIONENDS
                result.SetValueIfNotNull("DECLARATIONENDS", value)
                value = Me.DECLARATIONINDICATORCODE
                ' DECLARATIONINDICATORCODE boxes as the enum, so it is passed even when never
                ' loaded.
                result.SetValueIfNotNull("DECLARATIONINDICATORCODE", value)
                value = Me.DECLARATIONSOURCECODEID
                result.SetValueIfNotNull("DECLARATIONSOURCECODEID", value)
                value = Me.PAYSTAXCODE
                ' PAYSTAXCODE is passed as Unknown when neither loaded nor set, because of its
                ' initializer.
                result.SetValueIfNotNull("PAYSTAXCODE", value)

                Return result
            End Function

        End Class

        ''' <summary>
        ''' Travels as a byte: None 0, Currently_Attending 1, Incomplete 2, Graduated 3. The numbers
        ''' are what is stored, so members must keep their order.
        ''' </summary>
        Public Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
            ''' <summary>
            ''' Only the first member has an explicit value. Each later member takes the previous
            ''' value plus one.
            ''' </summary>
            None = 0
            Currently_Attending
            Incomplete
            Graduated
        End Enum

        ''' <summary>
        ''' Travels as a byte: Unknown 0, Male 1, Female 2. An unset GENDERCODE holds Unknown, and
        ''' it is still written on save because enums never box to Nothing.
        ''' </summary>
        Public Enum GENDERCODEVALUES
            ''' <summary>
            ''' Only Unknown has an explicit value. Male and Female follow as 1 and 2.
            ''' </summary>
            Unknown = 0
            Male
            Female
        End Enum

        ''' <summary>
        ''' Travels as a byte, and implicit numbering gives Individual 0, Organization 1, Household
        ''' 2 and Constituent_Group 3. Reordering or inserting members would change what stored
        ''' bytes mean. Because 0 is the default, an unset ISORGANIZATION means Individual.
        ''' </summary>
        Public Enum ISORGANIZATIONVALUES
            ''' <summary>
            ''' Only Individual has an explicit value. The other three members take the next numbers
            ''' in declaration order.
            ''' </summary>
            Individual = 0
            Organization
            Household
            Constituent_Group
        End Enum

        ''' <summary>
        ''' Same numbers as GENDERCODEVALUES (Unknown 0, Male 1, Female 2), but it is a separate
        ''' type. Copying between GENDERCODE and SPOUSE_GENDERCODE needs an explicit cast.
        ''' </summary>
        Public Enum SPOUSE_GENDERCODEVALUES
            ''' <summary>
            ''' Only Unknown has an explicit value. Male and Female follow as 1 and 2, as in
            ''' GENDERCODEVALUES.
            ''' </summary>
            Unknown = 0
            Male
            Female
        End Enum
    End Class
End Namespace
