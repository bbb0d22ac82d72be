' Holds one constituent batch row as typed properties and converts it to and from the generic
' DataFormItem key/value container. Loading goes through SetValues. It looks up each field by its
' key string, converts the stored value to the property's type, and leaves the property untouched
' when the key is absent or holds no usable value. Saving goes through BuildDataFormItemForSave.
' It writes the properties back under the same key strings, turns fuzzy and month-day dates into
' storage strings, and turns nested arrays into arrays of child DataFormItem objects. The nested
' *_DATAITEM classes do the same two jobs for each repeating list, and the parent calls them once
' per element. Both directions depend on identical key strings, so a key renamed on only one side
' drops that field from the round trip.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentBatchRow

    ''' <summary>
    ''' The System.CodeDom.Compiler attribute tags the class so that code-analysis tools can
    ''' recognise it as tool-produced. It has no effect on behaviour at run time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentBatchRowEditForm7Data
        Inherits EditFormData
        ''' <summary>
        ''' Creates an empty instance with no record identifier. The explicit CType on Nothing
        ''' chooses the String overload of the base constructor, because a bare Nothing could match
        ''' more than one overload. Every property keeps its type default until something is loaded.
        ''' </summary>
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' Builds the instance from a service load round trip. The record identifier comes from the
        ''' request, and the field values come from the reply.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            ' Reads request.RecordID unconditionally, so the request argument must not be Nothing.
            ' The reply, by contrast, is allowed to be missing.
            MyBase.New(request.RecordID)
            ' With a missing reply or a reply that carries no DataFormItem, the object still knows
            ' its record ID, but every property stays at its default. The short-circuiting AndAlso
            ' keeps reply.DataFormItem from being read when reply is Nothing.
            If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then SetValues(reply.DataFormItem)
        End Sub

        ''' <summary>
        ''' No MyBase.New call is written here, so Visual Basic inserts an implicit call to the
        ''' base's parameterless constructor. No record identifier is set by this path.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            ' A Nothing item is tolerated and simply leaves a blank instance. SetValues itself
            ' dereferences its argument without checking it.
            If Not dfi Is Nothing Then SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Accepts the item as an XML string. The string overload of SetValuesFromDataFormItem
        ''' belongs to the base class, so the parsing happens there rather than in this class.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            ' Like the DataFormItem constructor, this path relies on the implicit parameterless
            ' base constructor, so no record identifier is set.
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' The explicit numbers matter. SetValues reads this field as a Byte and casts it straight
        ''' to the enum, so byte 0 becomes Individual, 2 becomes Household and 3 becomes
        ''' Constituent_Group.
        ''' </summary>
        Public Enum ISORGANIZATIONVALUES
            Individual = 0
            Organization = 1
            Household = 2
            Constituent_Group = 3
        End Enum
        ''' <summary>
        ''' Not nullable, so a fresh instance already holds 0 (Individual). A row whose item lacks
        ''' ISORGANIZATION is saved as Individual, not omitted.
        ''' </summary>
        Private _ISORGANIZATION As ISORGANIZATIONVALUES
        ''' <summary>
        ''' An integral-to-enum CType performs no range check. A stored byte of 9 would be kept as
        ''' an unnamed enum value and written back unchanged.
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
        ''' String properties hold exactly what was loaded or assigned. Nothing in this class trims,
        ''' validates or length-checks them, and Nothing stays Nothing through a save.
        ''' </summary>
        Private _KEYNAME As String
        Public Property KEYNAME() As String
            Get
                Return _KEYNAME
            End Get
            Set(ByVal value As String)
                _KEYNAME = value
            End Set
        End Property

        ''' <summary>
        ''' FIRSTNAME through NICKNAME follow the same string pattern as KEYNAME, and each uses its
        ''' own property name as its key.
        ''' </summary>
        Private _FIRSTNAME As String
        Public Property FIRSTNAME() As String
            Get
                Return _FIRSTNAME
            End Get
            Set(ByVal value As String)
                _FIRSTNAME = value
            End Set
        End Property

        Private _MIDDLENAME As String
        Public Property MIDDLENAME() As String
            Get
                Return _MIDDLENAME
            End Get
            Set(ByVal value As String)
                _MIDDLENAME = value
            End Set
        End Property

        Private _MAIDENNAME As String
        Public Property MAIDENNAME() As String
            Get
                Return _MAIDENNAME
            End Get
            Set(ByVal value As String)
                _MAIDENNAME = value
            End Set
        End Property

        Private _NICKNAME As String
        Public Property NICKNAME() As String
            Get
                Return _NICKNAME
            End Get
            Set(ByVal value As String)
                _NICKNAME = value
            End Set
        End Property

        ''' <summary>
        ''' Guid-valued code fields are nullable. Nothing means no selection, and when boxed for
        ''' saving an empty Nullable becomes a null reference rather than a Guid.
        ''' </summary>
        Private _TITLECODEID As System.Nullable(Of System.Guid)
        Public Property TITLECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _TITLECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _TITLECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' SUFFIXCODEID pairs with TITLECODEID. The spouse section repeats the pair as
        ''' SPOUSE_TITLECODEID and SPOUSE_SUFFIXCODEID.
        ''' </summary>
        Private _SUFFIXCODEID As System.Nullable(Of System.Guid)
        Public Property SUFFIXCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SUFFIXCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SUFFIXCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' FuzzyDate values travel in two shapes. On load SetValues accepts a string, parsed by
        ''' DataListUtility, or an actual FuzzyDate. On save BuildDataFormItemForSave sends
        ''' ToStorageString instead of the object.
        ''' </summary>
        Private _BIRTHDATE As FuzzyDate
        Public Property BIRTHDATE() As FuzzyDate
            Get
                Return _BIRTHDATE
            End Get
            Set(ByVal value As FuzzyDate)
                _BIRTHDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Same numbering scheme as ISORGANIZATIONVALUES: byte 0 is Unknown, 1 is Male, 2 is
        ''' Female. A missing key leaves the property at its default of Unknown.
        ''' </summary>
        Public Enum GENDERCODEVALUES
            Unknown = 0
            Male = 1
            Female = 2
        End Enum
        ''' <summary>
        ''' Like other enum-typed properties it cannot be empty, so it is written on every save even
        ''' when no value was ever loaded.
        ''' </summary>
        Private _GENDERCODE As GENDERCODEVALUES
        Public Property GENDERCODE() As GENDERCODEVALUES
            Get
                Return _GENDERCODE
            End Get
            Set(ByVal value As GENDERCODEVALUES)
                _GENDERCODE = value
            End Set
        End Property

        ''' <summary>
        ''' WEBADDRESS is stored as free text and is not parsed or checked for being a well-formed
        ''' address.
        ''' </summary>
        Private _WEBADDRESS As String
        Public Property WEBADDRESS() As String
            Get
                Return _WEBADDRESS
            End Get
            Set(ByVal value As String)
                _WEBADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' INDUSTRYCODEID, PARENTCORPID, NUMEMPLOYEES and NUMSUBSIDIARIES have business
        ''' counterparts under the PRIMARYBUSINESS_ prefix. The two sets are read and written
        ''' independently.
        ''' </summary>
        Private _INDUSTRYCODEID As System.Nullable(Of System.Guid)
        Public Property INDUSTRYCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _INDUSTRYCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _INDUSTRYCODEID = value
            End Set
        End Property

        Private _PARENTCORPID As System.Nullable(Of System.Guid)
        Public Property PARENTCORPID() As System.Nullable(Of System.Guid)
            Get
                Return _PARENTCORPID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PARENTCORPID = value
            End Set
        End Property

        ''' <summary>
        ''' The count is Nullable(Of Integer) so that no number and zero stay distinguishable.
        ''' Nothing is not written back, while 0 is.
        ''' </summary>
        Private _NUMEMPLOYEES As System.Nullable(Of Integer)
        Public Property NUMEMPLOYEES() As System.Nullable(Of Integer)
            Get
                Return _NUMEMPLOYEES
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _NUMEMPLOYEES = value
            End Set
        End Property

        ''' <summary>
        ''' Loaded through the same string-or-integer branch as NUMEMPLOYEES, so a text value and a
        ''' boxed Integer both end up here.
        ''' </summary>
        Private _NUMSUBSIDIARIES As System.Nullable(Of Integer)
        Public Property NUMSUBSIDIARIES() As System.Nullable(Of Integer)
            Get
                Return _NUMSUBSIDIARIES
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _NUMSUBSIDIARIES = value
            End Set
        End Property

        ''' <summary>
        ''' The ADDRESS_ fields describe a single address flattened into the row; there is no nested
        ''' address object. Each one is keyed by its full prefixed name, for example ADDRESS_CITY.
        ''' </summary>
        Private _ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
        Public Property ADDRESS_ADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_ADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_ADDRESSTYPECODEID = value
            End Set
        End Property

        Private _ADDRESS_COUNTRYID As System.Nullable(Of System.Guid)
        Public Property ADDRESS_COUNTRYID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_COUNTRYID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_COUNTRYID = value
            End Set
        End Property

        Private _ADDRESS_ADDRESSBLOCK As String
        Public Property ADDRESS_ADDRESSBLOCK() As String
            Get
                Return _ADDRESS_ADDRESSBLOCK
            End Get
            Set(ByVal value As String)
                _ADDRESS_ADDRESSBLOCK = value
            End Set
        End Property

        Private _ADDRESS_CITY As String
        Public Property ADDRESS_CITY() As String
            Get
                Return _ADDRESS_CITY
            End Get
            Set(ByVal value As String)
                _ADDRESS_CITY = value
            End Set
        End Property

        Private _ADDRESS_STATEID As System.Nullable(Of System.Guid)
        Public Property ADDRESS_STATEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_STATEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_STATEID = value
            End Set
        End Property

        Private _ADDRESS_POSTCODE As String
        Public Property ADDRESS_POSTCODE() As String
            Get
                Return _ADDRESS_POSTCODE
            End Get
            Set(ByVal value As String)
                _ADDRESS_POSTCODE = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable Boolean with three states. True and False are written on save, while Nothing is
        ''' left out of the saved item.
        ''' </summary>
        Private _ADDRESS_DONOTMAIL As System.Nullable(Of Boolean)
        Public Property ADDRESS_DONOTMAIL() As System.Nullable(Of Boolean)
            Get
                Return _ADDRESS_DONOTMAIL
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ADDRESS_DONOTMAIL = value
            End Set
        End Property

        ''' <summary>
        ''' The county, district, precinct, info-source and region codes are all nullable Guids
        ''' handled by the plain Guid lookup in SetValues.
        ''' </summary>
        Private _ADDRESS_COUNTYCODEID As System.Nullable(Of System.Guid)
        Public Property ADDRESS_COUNTYCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_COUNTYCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_COUNTYCODEID = value
            End Set
        End Property

        Private _ADDRESS_OMITFROMVALIDATION As System.Nullable(Of Boolean)
        Public Property ADDRESS_OMITFROMVALIDATION() As System.Nullable(Of Boolean)
            Get
                Return _ADDRESS_OMITFROMVALIDATION
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ADDRESS_OMITFROMVALIDATION = value
            End Set
        End Property

        Private _ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_CONGRESSIONALDISTRICTCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_CONGRESSIONALDISTRICTCODEID = value
            End Set
        End Property

        Private _ADDRESS_STATEHOUSEDISTRICTCODEID As System.Nullable(Of System.Guid)
        Public Property ADDRESS_STATEHOUSEDISTRICTCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_STATEHOUSEDISTRICTCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_STATEHOUSEDISTRICTCODEID = value
            End Set
        End Property

        Private _ADDRESS_STATESENATEDISTRICTCODEID As System.Nullable(Of System.Guid)
        Public Property ADDRESS_STATESENATEDISTRICTCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_STATESENATEDISTRICTCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_STATESENATEDISTRICTCODEID = value
            End Set
        End Property

        Private _ADDRESS_LOCALPRECINCTCODEID As System.Nullable(Of System.Guid)
        Public Property ADDRESS_LOCALPRECINCTCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_LOCALPRECINCTCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_LOCALPRECINCTCODEID = value
            End Set
        End Property

        Private _ADDRESS_INFOSOURCECODEID As System.Nullable(Of System.Guid)
        Public Property ADDRESS_INFOSOURCECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_INFOSOURCECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_INFOSOURCECODEID = value
            End Set
        End Property

        Private _ADDRESS_REGIONCODEID As System.Nullable(Of System.Guid)
        Public Property ADDRESS_REGIONCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_REGIONCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_REGIONCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' A true DateTime, unlike the FuzzyDate fields. It is loaded by the nullable DateTime
        ''' overload of the lookup and saved as the boxed DateTime itself, not as a storage string.
        ''' </summary>
        Private _ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Nullable(Of System.DateTime)
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE() As System.Nullable(Of System.DateTime)
            Get
                Return _ADDRESS_LASTVALIDATIONATTEMPTDATE
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                _ADDRESS_LASTVALIDATIONATTEMPTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Free text paired with ADDRESS_LASTVALIDATIONATTEMPTDATE. Both are handled as ordinary
        ''' fields with no coupling in this class.
        ''' </summary>
        Private _ADDRESS_VALIDATIONMESSAGE As String
        Public Property ADDRESS_VALIDATIONMESSAGE() As String
            Get
                Return _ADDRESS_VALIDATIONMESSAGE
            End Get
            Set(ByVal value As String)
                _ADDRESS_VALIDATIONMESSAGE = value
            End Set
        End Property

        ''' <summary>
        ''' Integer loaded through the explicit value block, so either a string or a boxed Integer
        ''' is accepted. DBNull leaves the current value in place.
        ''' </summary>
        Private _ADDRESS_CERTIFICATIONDATA As System.Nullable(Of Integer)
        Public Property ADDRESS_CERTIFICATIONDATA() As System.Nullable(Of Integer)
            Get
                Return _ADDRESS_CERTIFICATIONDATA
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _ADDRESS_CERTIFICATIONDATA = value
            End Set
        End Property

        ''' <summary>
        ''' Public array field rather than a property. SetValues replaces the whole array when
        ''' PHONES is present, and callers may replace or change its elements directly.
        ''' </summary>
        Public PHONES As PHONES_DATAITEM()

        ''' <summary>
        ''' The primary email is flattened into two fields, a type code and the text. The spouse and
        ''' business sections repeat the same pair under their own prefixes.
        ''' </summary>
        Private _EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property

        Private _EMAILADDRESS_EMAILADDRESS As String
        Public Property EMAILADDRESS_EMAILADDRESS() As String
            Get
                Return _EMAILADDRESS_EMAILADDRESS
            End Get
            Set(ByVal value As String)
                _EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' CUSTOMIDENTIFIER is a plain string with no format rules applied here.
        ''' </summary>
        Private _CUSTOMIDENTIFIER As String
        Public Property CUSTOMIDENTIFIER() As String
            Get
                Return _CUSTOMIDENTIFIER
            End Get
            Set(ByVal value As String)
                _CUSTOMIDENTIFIER = value
            End Set
        End Property

        ''' <summary>
        ''' The row-level SEQUENCE is separate from the SEQUENCE inside each PHONES and CONSTITUENCY
        ''' child. Each is read from its own DataFormItem.
        ''' </summary>
        Private _SEQUENCE As System.Nullable(Of Integer)
        Public Property SEQUENCE() As System.Nullable(Of Integer)
            Get
                Return _SEQUENCE
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _SEQUENCE = value
            End Set
        End Property

        ''' <summary>
        ''' The CART, DPC and LOT strings sit beside the address lines and are saved verbatim. The
        ''' PRIMARYBUSINESS_ address has its own copies.
        ''' </summary>
        Private _ADDRESS_CART As String
        Public Property ADDRESS_CART() As String
            Get
                Return _ADDRESS_CART
            End Get
            Set(ByVal value As String)
                _ADDRESS_CART = value
            End Set
        End Property

        Private _ADDRESS_DPC As String
        Public Property ADDRESS_DPC() As String
            Get
                Return _ADDRESS_DPC
            End Get
            Set(ByVal value As String)
                _ADDRESS_DPC = value
            End Set
        End Property

        Private _ADDRESS_LOT As String
        Public Property ADDRESS_LOT() As String
            Get
                Return _ADDRESS_LOT
            End Get
            Set(ByVal value As String)
                _ADDRESS_LOT = value
            End Set
        End Property

        ''' <summary>
        ''' MonthDay values follow the FuzzyDate pattern: parsed from a string or cast from a
        ''' MonthDay on load, and written as ToStorageString on save.
        ''' </summary>
        Private _ADDRESS_STARTDATE As MonthDay
        Public Property ADDRESS_STARTDATE() As MonthDay
            Get
                Return _ADDRESS_STARTDATE
            End Get
            Set(ByVal value As MonthDay)
                _ADDRESS_STARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' ADDRESS_ENDDATE is loaded and saved independently of ADDRESS_STARTDATE. No ordering
        ''' between the two is checked.
        ''' </summary>
        Private _ADDRESS_ENDDATE As MonthDay
        Public Property ADDRESS_ENDDATE() As MonthDay
            Get
                Return _ADDRESS_ENDDATE
            End Get
            Set(ByVal value As MonthDay)
                _ADDRESS_ENDDATE = value
            End Set
        End Property

        ''' <summary>
        ''' The name format is stored as two Guids, a type code and a function ID, once for the
        ''' addressee and once for the salutation below.
        ''' </summary>
        Private _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As System.Nullable(Of System.Guid)
        Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = value
            End Set
        End Property

        Private _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As System.Nullable(Of System.Guid)
        Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = value
            End Set
        End Property

        Private _PRIMARYSALUTATION_NAMEFORMATTYPECODEID As System.Nullable(Of System.Guid)
        Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYSALUTATION_NAMEFORMATTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYSALUTATION_NAMEFORMATTYPECODEID = value
            End Set
        End Property

        Private _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As System.Nullable(Of System.Guid)
        Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = value
            End Set
        End Property

        ''' <summary>
        ''' ISDECEASED and DECEASEDDATE are independent fields. Setting one does not set or clear
        ''' the other in this class.
        ''' </summary>
        Private _ISDECEASED As System.Nullable(Of Boolean)
        Public Property ISDECEASED() As System.Nullable(Of Boolean)
            Get
                Return _ISDECEASED
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ISDECEASED = value
            End Set
        End Property

        Private _DECEASEDDATE As FuzzyDate
        Public Property DECEASEDDATE() As FuzzyDate
            Get
                Return _DECEASEDDATE
            End Get
            Set(ByVal value As FuzzyDate)
                _DECEASEDDATE = value
            End Set
        End Property

        ''' <summary>
        ''' The EDUCATIONALHISTORY_ fields flatten one education record into the row, so only a
        ''' single institution entry can be carried here.
        ''' </summary>
        Private _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As System.Nullable(Of System.Guid)
        Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable flag loaded through the Boolean lookup. When the key is absent the property
        ''' stays Nothing, and Nothing is omitted on save.
        ''' </summary>
        Private _EDUCATIONALHISTORY_ISPRIMARYRECORD As System.Nullable(Of Boolean)
        Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD() As System.Nullable(Of Boolean)
            Get
                Return _EDUCATIONALHISTORY_ISPRIMARYRECORD
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _EDUCATIONALHISTORY_ISPRIMARYRECORD = value
            End Set
        End Property

        ''' <summary>
        ''' Byte values map as 0 None, 1 Currently_Attending, 2 Incomplete and 3 Graduated. A
        ''' missing key keeps the default of None.
        ''' </summary>
        Public Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
            None = 0
            Currently_Attending = 1
            Incomplete = 2
            Graduated = 3
        End Enum
        ''' <summary>
        ''' Being an enum, it is written on every save, even as None.
        ''' </summary>
        Private _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
        Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE() As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
            Get
                Return _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
            End Get
            Set(ByVal value As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
                _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = value
            End Set
        End Property

        ''' <summary>
        ''' CLASSOF and PREFERREDCLASSYEAR are both nullable integers loaded through the
        ''' string-or-integer branch. For example, a boxed Integer 1998 is stored as 1998.
        ''' </summary>
        Private _EDUCATIONALHISTORY_CLASSOF As System.Nullable(Of Integer)
        Public Property EDUCATIONALHISTORY_CLASSOF() As System.Nullable(Of Integer)
            Get
                Return _EDUCATIONALHISTORY_CLASSOF
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _EDUCATIONALHISTORY_CLASSOF = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As System.Nullable(Of System.Guid)
        Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' EDUCATIONALHISTORY_STARTDATE is a FuzzyDate, so it takes the string-or-object load path
        ''' and the storage-string save path.
        ''' </summary>
        Private _EDUCATIONALHISTORY_STARTDATE As FuzzyDate
        Public Property EDUCATIONALHISTORY_STARTDATE() As FuzzyDate
            Get
                Return _EDUCATIONALHISTORY_STARTDATE
            End Get
            Set(ByVal value As FuzzyDate)
                _EDUCATIONALHISTORY_STARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' The SPOUSE_ fields either reference an existing record through SPOUSEID or describe a
        ''' spouse by name. Both sets sit side by side and are saved whenever they hold values.
        ''' </summary>
        Private _SPOUSEID As System.Nullable(Of System.Guid)
        Public Property SPOUSEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSEID = value
            End Set
        End Property

        ''' <summary>
        ''' The relationship and reciprocal type codes are kept as two separate Guids and are not
        ''' derived from each other.
        ''' </summary>
        Private _SPOUSE_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
        Public Property SPOUSE_RELATIONSHIPTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_RELATIONSHIPTYPECODEID = value
            End Set
        End Property

        Private _SPOUSE_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
        Public Property SPOUSE_RECIPROCALTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_RECIPROCALTYPECODEID = value
            End Set
        End Property

        Private _SPOUSE_KEYNAME As String
        Public Property SPOUSE_KEYNAME() As String
            Get
                Return _SPOUSE_KEYNAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_KEYNAME = value
            End Set
        End Property

        Private _SPOUSE_FIRSTNAME As String
        Public Property SPOUSE_FIRSTNAME() As String
            Get
                Return _SPOUSE_FIRSTNAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_FIRSTNAME = value
            End Set
        End Property

        Private _SPOUSE_MIDDLENAME As String
        Public Property SPOUSE_MIDDLENAME() As String
            Get
                Return _SPOUSE_MIDDLENAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_MIDDLENAME = value
            End Set
        End Property

        Private _SPOUSE_MAIDENNAME As String
        Public Property SPOUSE_MAIDENNAME() As String
            Get
                Return _SPOUSE_MAIDENNAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_MAIDENNAME = value
            End Set
        End Property

        Private _SPOUSE_NICKNAME As String
        Public Property SPOUSE_NICKNAME() As String
            Get
                Return _SPOUSE_NICKNAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_NICKNAME = value
            End Set
        End Property

        Private _SPOUSE_TITLECODEID As System.Nullable(Of System.Guid)
        Public Property SPOUSE_TITLECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_TITLECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_TITLECODEID = value
            End Set
        End Property

        Private _SPOUSE_SUFFIXCODEID As System.Nullable(Of System.Guid)
        Public Property SPOUSE_SUFFIXCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_SUFFIXCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_SUFFIXCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' A distinct enum from GENDERCODEVALUES with the same numbers, so the spouse's byte is
        ''' cast to this type rather than to the main one.
        ''' </summary>
        Public Enum SPOUSE_GENDERCODEVALUES
            Unknown = 0
            Male = 1
            Female = 2
        End Enum
        ''' <summary>
        ''' Enum default 0, Unknown, so a spouse gender is written on save even when no spouse data
        ''' exists.
        ''' </summary>
        Private _SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES
        Public Property SPOUSE_GENDERCODE() As SPOUSE_GENDERCODEVALUES
            Get
                Return _SPOUSE_GENDERCODE
            End Get
            Set(ByVal value As SPOUSE_GENDERCODEVALUES)
                _SPOUSE_GENDERCODE = value
            End Set
        End Property

        Private _SPOUSE_BIRTHDATE As FuzzyDate
        Public Property SPOUSE_BIRTHDATE() As FuzzyDate
            Get
                Return _SPOUSE_BIRTHDATE
            End Get
            Set(ByVal value As FuzzyDate)
                _SPOUSE_BIRTHDATE = value
            End Set
        End Property

        Private _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property

        Private _SPOUSE_EMAILADDRESS_EMAILADDRESS As String
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS() As String
            Get
                Return _SPOUSE_EMAILADDRESS_EMAILADDRESS
            End Get
            Set(ByVal value As String)
                _SPOUSE_EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' The three SPOUSE_COPY_ flags are nullable Booleans. They are only carried through here;
        ''' nothing in this class copies addresses, phones or emails.
        ''' </summary>
        Private _SPOUSE_COPY_ADDRESS As System.Nullable(Of Boolean)
        Public Property SPOUSE_COPY_ADDRESS() As System.Nullable(Of Boolean)
            Get
                Return _SPOUSE_COPY_ADDRESS
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _SPOUSE_COPY_ADDRESS = value
            End Set
        End Property

        Private _SPOUSE_COPY_PHONENUMBER As System.Nullable(Of Boolean)
        Public Property SPOUSE_COPY_PHONENUMBER() As System.Nullable(Of Boolean)
            Get
                Return _SPOUSE_COPY_PHONENUMBER
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _SPOUSE_COPY_PHONENUMBER = value
            End Set
        End Property

        Private _SPOUSE_COPY_EMAILADDRESS As System.Nullable(Of Boolean)
        Public Property SPOUSE_COPY_EMAILADDRESS() As System.Nullable(Of Boolean)
            Get
                Return _SPOUSE_COPY_EMAILADDRESS
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _SPOUSE_COPY_EMAILADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' The PRIMARYBUSINESS_ group mirrors the organisation fields for a linked business: ID,
        ''' relationship codes, name, phone, email, address and organisation details.
        ''' </summary>
        Private _PRIMARYBUSINESSID As System.Nullable(Of System.Guid)
        Public Property PRIMARYBUSINESSID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESSID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESSID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_RECIPROCALTYPECODEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_KEYNAME As String
        Public Property PRIMARYBUSINESS_KEYNAME() As String
            Get
                Return _PRIMARYBUSINESS_KEYNAME
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_KEYNAME = value
            End Set
        End Property

        ''' <summary>
        ''' The business phone is a single type-and-number pair, unlike the row's own phones, which
        ''' form the PHONES array.
        ''' </summary>
        Private _PRIMARYBUSINESS_PHONE_PHONETYPECODEID As System.Nullable(Of System.Guid)
        Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_PHONE_PHONETYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_PHONE_PHONETYPECODEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_PHONE_NUMBER As String
        Public Property PRIMARYBUSINESS_PHONE_NUMBER() As String
            Get
                Return _PRIMARYBUSINESS_PHONE_NUMBER
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_PHONE_NUMBER = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As String
        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS() As String
            Get
                Return _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' The business address repeats the row address fields but omits the validation, district
        ''' and date fields that only the row address carries.
        ''' </summary>
        Private _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_COUNTRYID As System.Nullable(Of System.Guid)
        Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_COUNTRYID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_ADDRESS_COUNTRYID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As String
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK() As String
            Get
                Return _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_CITY As String
        Public Property PRIMARYBUSINESS_ADDRESS_CITY() As String
            Get
                Return _PRIMARYBUSINESS_ADDRESS_CITY
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_ADDRESS_CITY = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_STATEID As System.Nullable(Of System.Guid)
        Public Property PRIMARYBUSINESS_ADDRESS_STATEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_STATEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_ADDRESS_STATEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_POSTCODE As String
        Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE() As String
            Get
                Return _PRIMARYBUSINESS_ADDRESS_POSTCODE
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_ADDRESS_POSTCODE = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_CART As String
        Public Property PRIMARYBUSINESS_ADDRESS_CART() As String
            Get
                Return _PRIMARYBUSINESS_ADDRESS_CART
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_ADDRESS_CART = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_DPC As String
        Public Property PRIMARYBUSINESS_ADDRESS_DPC() As String
            Get
                Return _PRIMARYBUSINESS_ADDRESS_DPC
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_ADDRESS_DPC = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_LOT As String
        Public Property PRIMARYBUSINESS_ADDRESS_LOT() As String
            Get
                Return _PRIMARYBUSINESS_ADDRESS_LOT
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_ADDRESS_LOT = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_DONOTMAIL As System.Nullable(Of Boolean)
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL() As System.Nullable(Of Boolean)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_DONOTMAIL
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _PRIMARYBUSINESS_ADDRESS_DONOTMAIL = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_INDUSTRYCODEID As System.Nullable(Of System.Guid)
        Public Property PRIMARYBUSINESS_INDUSTRYCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_INDUSTRYCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_INDUSTRYCODEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_NUMEMPLOYEES As System.Nullable(Of Integer)
        Public Property PRIMARYBUSINESS_NUMEMPLOYEES() As System.Nullable(Of Integer)
            Get
                Return _PRIMARYBUSINESS_NUMEMPLOYEES
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _PRIMARYBUSINESS_NUMEMPLOYEES = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_NUMSUBSIDIARIES As System.Nullable(Of Integer)
        Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES() As System.Nullable(Of Integer)
            Get
                Return _PRIMARYBUSINESS_NUMSUBSIDIARIES
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _PRIMARYBUSINESS_NUMSUBSIDIARIES = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_WEBADDRESS As String
        Public Property PRIMARYBUSINESS_WEBADDRESS() As String
            Get
                Return _PRIMARYBUSINESS_WEBADDRESS
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_WEBADDRESS = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_PARENTCORPID As System.Nullable(Of System.Guid)
        Public Property PRIMARYBUSINESS_PARENTCORPID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_PARENTCORPID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_PARENTCORPID = value
            End Set
        End Property

        ''' <summary>
        ''' Repeating list converted element by element. On load the parent builds new
        ''' CONSTITUENCY_DATAITEM objects from child items; on save it asks each element for its own
        ''' DataFormItem.
        ''' </summary>
        Public CONSTITUENCY As CONSTITUENCY_DATAITEM()

        ''' <summary>
        ''' INTEREST works the same way, with INTEREST_DATAITEM children carrying an ID, a code and
        ''' a note.
        ''' </summary>
        Public INTEREST As INTEREST_DATAITEM()

        ''' <summary>
        ''' Single nullable Guid saved only when set. No checks are made on it here.
        ''' </summary>
        Private _CONSTIT_SECURITY_ATTRIBUTEID As System.Nullable(Of System.Guid)
        Public Property CONSTIT_SECURITY_ATTRIBUTEID() As System.Nullable(Of System.Guid)
            Get
                Return _CONSTIT_SECURITY_ATTRIBUTEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _CONSTIT_SECURITY_ATTRIBUTEID = value
            End Set
        End Property

        ''' <summary>
        ''' The GROUP fields hold group data on the row: a type, a start date, a description and the
        ''' GROUPMEMBERS list.
        ''' </summary>
        Private _GROUPTYPEID As System.Nullable(Of System.Guid)
        Public Property GROUPTYPEID() As System.Nullable(Of System.Guid)
            Get
                Return _GROUPTYPEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _GROUPTYPEID = value
            End Set
        End Property

        ''' <summary>
        ''' A nullable DateTime, not a FuzzyDate, so it is written as the boxed DateTime value.
        ''' </summary>
        Private _GROUPSTARTDATE As System.Nullable(Of System.DateTime)
        Public Property GROUPSTARTDATE() As System.Nullable(Of System.DateTime)
            Get
                Return _GROUPSTARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                _GROUPSTARTDATE = value
            End Set
        End Property

        Private _GROUPDESCRIPTION As String
        Public Property GROUPDESCRIPTION() As String
            Get
                Return _GROUPDESCRIPTION
            End Get
            Set(ByVal value As String)
                _GROUPDESCRIPTION = value
            End Set
        End Property

        ''' <summary>
        ''' Members are GROUPMEMBERS_DATAITEM objects. Unlike the other child types they have no ID
        ''' of their own, only the member's CONSTITUENTID and an ISPRIMARY flag.
        ''' </summary>
        Public GROUPMEMBERS As GROUPMEMBERS_DATAITEM()

        ''' <summary>
        ''' Each do-not-mail flag has a reason code Guid kept in a separate property. The two are
        ''' not linked in code.
        ''' </summary>
        Private _ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
        Public Property ADDRESS_DONOTMAILREASONCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_DONOTMAILREASONCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_DONOTMAILREASONCODEID = value
            End Set
        End Property

        Private _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The academic catalog program, degree and award IDs sit beside the older code-table
        ''' Guids. Both sets are loaded and saved without any cross-check.
        ''' </summary>
        Private _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As System.Nullable(Of System.Guid)
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As System.Nullable(Of System.Guid)
        Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As System.Nullable(Of System.Guid)
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As System.Nullable(Of System.Guid)
        Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_PREFERREDCLASSYEAR As System.Nullable(Of Integer)
        Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR() As System.Nullable(Of Integer)
            Get
                Return _EDUCATIONALHISTORY_PREFERREDCLASSYEAR
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _EDUCATIONALHISTORY_PREFERREDCLASSYEAR = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As System.Nullable(Of System.Guid)
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The source code and source date describe where the education data came from; the date
        ''' follows the FuzzyDate pattern.
        ''' </summary>
        Private _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As FuzzyDate
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE() As FuzzyDate
            Get
                Return _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE
            End Get
            Set(ByVal value As FuzzyDate)
                _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_COMMENT As String
        Public Property EDUCATIONALHISTORY_COMMENT() As String
            Get
                Return _EDUCATIONALHISTORY_COMMENT
            End Get
            Set(ByVal value As String)
                _EDUCATIONALHISTORY_COMMENT = value
            End Set
        End Property

        ''' <summary>
        ''' The affiliated and unaffiliated lists hold college, department and degree-type
        ''' references. The first uses catalog IDs and the second uses code-table IDs.
        ''' </summary>
        Public AFFILIATEDADDITIONALINFORMATION As AFFILIATEDADDITIONALINFORMATION_DATAITEM()

        Public UNAFFILIATEDADDITIONALINFORMATION As UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()

        ''' <summary>
        ''' Each involvement child carries its own two FuzzyDates, which it parses and serialises
        ''' itself.
        ''' </summary>
        Public EDUCATIONALINVOLVEMENT As EDUCATIONALINVOLVEMENT_DATAITEM()

        ''' <summary>
        ''' DATEGRADUATED and DATELEFT are separate FuzzyDates. Neither is checked against
        ''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE here.
        ''' </summary>
        Private _EDUCATIONALHISTORY_DATEGRADUATED As FuzzyDate
        Public Property EDUCATIONALHISTORY_DATEGRADUATED() As FuzzyDate
            Get
                Return _EDUCATIONALHISTORY_DATEGRADUATED
            End Get
            Set(ByVal value As FuzzyDate)
                _EDUCATIONALHISTORY_DATEGRADUATED = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_DATELEFT As FuzzyDate
        Public Property EDUCATIONALHISTORY_DATELEFT() As FuzzyDate
            Get
                Return _EDUCATIONALHISTORY_DATELEFT
            End Get
            Set(ByVal value As FuzzyDate)
                _EDUCATIONALHISTORY_DATELEFT = value
            End Set
        End Property

        ''' <summary>
        ''' The level and reason code Guids are loaded and saved like the other nullable Guid
        ''' fields.
        ''' </summary>
        Private _EDUCATIONALHISTORY_LEVELCODEID As System.Nullable(Of System.Guid)
        Public Property EDUCATIONALHISTORY_LEVELCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_LEVELCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_LEVELCODEID = value
            End Set
        End Property

        Private _EDUCATIONALHISTORY_REASONCODEID As System.Nullable(Of System.Guid)
        Public Property EDUCATIONALHISTORY_REASONCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _EDUCATIONALHISTORY_REASONCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _EDUCATIONALHISTORY_REASONCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' A list of extra lookup identifiers, each a type code plus text, serialised through
        ''' ALTERNATELOOKUPIDS_DATAITEM.
        ''' </summary>
        Public ALTERNATELOOKUPIDS As ALTERNATELOOKUPIDS_DATAITEM()

        ''' <summary>
        ''' PRIMARYBUSINESS_ISPRIMARYORGANIZATION and ISPRIMARYORGANIZATION are two independent
        ''' flags for the business and for the row.
        ''' </summary>
        Private _PRIMARYBUSINESS_ISPRIMARYORGANIZATION As System.Nullable(Of Boolean)
        Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION() As System.Nullable(Of Boolean)
            Get
                Return _PRIMARYBUSINESS_ISPRIMARYORGANIZATION
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _PRIMARYBUSINESS_ISPRIMARYORGANIZATION = value
            End Set
        End Property

        Private _ISPRIMARYORGANIZATION As System.Nullable(Of Boolean)
        Public Property ISPRIMARYORGANIZATION() As System.Nullable(Of Boolean)
            Get
                Return _ISPRIMARYORGANIZATION
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ISPRIMARYORGANIZATION = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable Guid handled as the last field by both SetValues and BuildDataFormItemForSave.
        ''' </summary>
        Private _CONSTITUENT_SITEID As System.Nullable(Of System.Guid)
        Public Property CONSTITUENT_SITEID() As System.Nullable(Of System.Guid)
            Get
                Return _CONSTITUENT_SITEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _CONSTITUENT_SITEID = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the SpecId exposed by ConstituentBatchRowEditForm7. Every instance reports the
        ''' same identifier whatever record it holds, so the base class can tell which form this
        ''' data belongs to.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return ConstituentBatchRowEditForm7.SpecId
            End Get
        End Property

        ''' <summary>
        ''' The square brackets are Visual Basic identifier escaping and leave the name unchanged.
        ''' The override just hands off to the private builder, so callers get a freshly built item
        ''' on each call.
        ''' </summary>
        Public Overrides Function [ToDataFormItem]() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Loads values from a DataFormItem without clearing anything first. A key that is absent,
        ''' or whose value is Nothing or DBNull, leaves the matching property as it was. Calling it
        ''' on an object that already holds data therefore merges rather than replaces. The argument
        ''' must not be Nothing.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            ' obj and dffv serve the explicit value blocks used for integers, dates and lists. s,
            ' b, g, f and dt are scratch targets for the typed lookup overloads.
            Dim obj As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim s As String = Nothing
            ' Enum fields are read into this Byte and then cast to the enum, so the stored value
            ' must fit in a byte for the lookup to succeed.
            Dim b As Byte = 0

            ' Example: if the item holds 1 under ISORGANIZATION, b becomes 1 and the property
            ' becomes Organization. Without the key the property keeps its previous value.
            If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", b) Then ISORGANIZATION = CType(b, ISORGANIZATIONVALUES)

            ' Each scratch variable is reset before reuse, so every lookup starts from a known
            ' default instead of the previous field's result.
            s = Nothing
            ' The overload is chosen by the type of the ByRef target; a String variable selects
            ' the string version of the lookup.
            If dfi.TryGetValueForPropertyAssignment("KEYNAME", s) Then KEYNAME = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", s) Then FIRSTNAME = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", s) Then MIDDLENAME = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", s) Then MAIDENNAME = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("NICKNAME", s) Then NICKNAME = s

            ' One Guid holder serves all the Guid fields. It is reset to Guid.Empty before each
            ' lookup and copied into the nullable property only when the lookup reports success.
            Dim g As Guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("TITLECODEID", g) Then TITLECODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", g) Then SUFFIXCODEID = g

            ' FuzzyDate needs more than the typed lookup: the raw field value is fetched so its
            ' shape can be checked before conversion.
            obj = Nothing
            dffv = Nothing
            ' TryGetValue reports whether the key exists, and dffv receives the field wrapper. A
            ' False result skips the whole block and leaves BIRTHDATE alone.
            If dfi.TryGetValue("BIRTHDATE", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    ' Both a Nothing value and DBNull mean no date. In either case the property is
                    ' left alone rather than cleared.
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        ' A string value is parsed by DataListUtility. Any other value is cast
                        ' straight to FuzzyDate, and a value of some third type makes that cast
                        ' fail with an exception.
                        If TypeOf (obj) Is String Then
                            BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(obj, String))
                        Else
                            BIRTHDATE = CType(obj, FuzzyDate)
                        End If
                    End If
                End If
            End If

            b = 0
            ' The same byte-to-enum step as ISORGANIZATION: byte 2 yields Female.
            If dfi.TryGetValueForPropertyAssignment("GENDERCODE", b) Then GENDERCODE = CType(b, GENDERCODEVALUES)

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", s) Then WEBADDRESS = s

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", g) Then INDUSTRYCODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", g) Then PARENTCORPID = g

            obj = Nothing
            dffv = Nothing
            ' Integers take the explicit path so that both text and numeric values are accepted.
            ' For example, a boxed Integer 250 is assigned as 250, while the string form goes
            ' through DataListStringValueToInt.
            If dfi.TryGetValue("NUMEMPLOYEES", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(obj, String))
                        Else
                            ' CType from Object to Nullable(Of Integer) unboxes the stored number.
                            ' If the property held 40 and the item holds DBNull, this block is
                            ' skipped and 40 remains.
                            NUMEMPLOYEES = CType(obj, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            obj = Nothing
            dffv = Nothing
            If dfi.TryGetValue("NUMSUBSIDIARIES", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(obj, String))
                        Else
                            NUMSUBSIDIARIES = CType(obj, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", g) Then ADDRESS_ADDRESSTYPECODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", g) Then ADDRESS_COUNTRYID = g

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", s) Then ADDRESS_ADDRESSBLOCK = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", s) Then ADDRESS_CITY = s

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", g) Then ADDRESS_STATEID = g

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", s) Then ADDRESS_POSTCODE = s

            ' A Boolean holder for the nullable flag fields. A successful lookup always assigns a
            ' definite True or False, so a loaded flag is never Nothing afterwards.
            Dim f As Boolean = Nothing
            f = False
            ' If ADDRESS_DONOTMAIL is absent, the property keeps whatever it held, which is
            ' Nothing on a new instance.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", f) Then ADDRESS_DONOTMAIL = f

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", g) Then ADDRESS_COUNTYCODEID = g

            f = Nothing
            f = False
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", f) Then ADDRESS_OMITFROMVALIDATION = f

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", g) Then ADDRESS_CONGRESSIONALDISTRICTCODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEHOUSEDISTRICTCODEID", g) Then ADDRESS_STATEHOUSEDISTRICTCODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATESENATEDISTRICTCODEID", g) Then ADDRESS_STATESENATEDISTRICTCODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOCALPRECINCTCODEID", g) Then ADDRESS_LOCALPRECINCTCODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", g) Then ADDRESS_INFOSOURCECODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_REGIONCODEID", g) Then ADDRESS_REGIONCODEID = g

            ' Nullable DateTime holder used by the DateTime lookups. The property receives the
            ' holder's value exactly as the lookup leaves it.
            Dim dt As System.Nullable(Of DateTime) = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", dt) Then ADDRESS_LASTVALIDATIONATTEMPTDATE = dt

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", s) Then ADDRESS_VALIDATIONMESSAGE = s

            obj = Nothing
            dffv = Nothing
            ' Same string-or-integer handling as the other counts.
            If dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(obj, String))
                        Else
                            ADDRESS_CERTIFICATIONDATA = CType(obj, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            obj = Nothing
            dffv = Nothing
            ' Lists arrive as a field whose value exposes an Items collection of child
            ' DataFormItems. Every stage is guarded, so a missing key, missing value or DBNull
            ' leaves PHONES unchanged.
            If dfi.TryGetValue("PHONES", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        ' obj is typed Object, so .Items is resolved by late binding at run time.
                        ' A value with no Items member raises a MissingMemberException here.
                        obj = obj.Items
                        ' When the collection is Nothing, the existing array is kept. An empty
                        ' collection instead produces an empty array, so PHONES becomes a
                        ' zero-length array rather than Nothing.
                        If Not obj Is Nothing Then
                            Dim l As New List(Of PHONES_DATAITEM)
                            ' Each element is converted to DataFormItem as the loop runs. An
                            ' element of another type stops the load with an InvalidCastException
                            ' partway through the list.
                            For Each dfiChild As DataFormItem In CType(obj, System.Collections.IEnumerable)
                                Dim cvChild As New PHONES_DATAITEM
                                ' The child parses its own fields, so phone-level rules such as
                                ' SEQUENCE conversion live in PHONES_DATAITEM.SetValues.
                                cvChild.SetValues(dfiChild)
                                l.Add(cvChild)
                            Next

                            ' The whole array is replaced, never appended to. Three incoming
                            ' phones give a three-element array however many phones were there
                            ' before.
                            obj = l.ToArray
                            PHONES = CType(obj, PHONES_DATAITEM())
                        End If
                    End If
                End If
            End If

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", g) Then EMAILADDRESS_EMAILADDRESSTYPECODEID = g

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", s) Then EMAILADDRESS_EMAILADDRESS = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", s) Then CUSTOMIDENTIFIER = s

            obj = Nothing
            dffv = Nothing
            ' The row SEQUENCE uses the same explicit integer handling as the counts.
            If dfi.TryGetValue("SEQUENCE", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            SEQUENCE = DataListUtility.DataListStringValueToInt(CType(obj, String))
                        Else
                            SEQUENCE = CType(obj, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", s) Then ADDRESS_CART = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", s) Then ADDRESS_DPC = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", s) Then ADDRESS_LOT = s

            obj = Nothing
            dffv = Nothing
            ' MonthDay mirrors the FuzzyDate block but parses with DataListStringValueToMonthDay
            ' and casts to MonthDay.
            If dfi.TryGetValue("ADDRESS_STARTDATE", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            ADDRESS_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(obj, String))
                        Else
                            ADDRESS_STARTDATE = CType(obj, MonthDay)
                        End If
                    End If
                End If
            End If

            obj = Nothing
            dffv = Nothing
            ' Handled independently of ADDRESS_STARTDATE. An item carrying only an end date sets
            ' only this property.
            If dfi.TryGetValue("ADDRESS_ENDDATE", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            ADDRESS_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(obj, String))
                        Else
                            ADDRESS_ENDDATE = CType(obj, MonthDay)
                        End If
                    End If
                End If
            End If

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", g) Then PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", g) Then PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", g) Then PRIMARYSALUTATION_NAMEFORMATTYPECODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", g) Then PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = g

            f = Nothing
            f = False
            ' Loaded into the shared Boolean holder after it is reset to False. Success assigns
            ' True or False, and absence leaves ISDECEASED untouched.
            If dfi.TryGetValueForPropertyAssignment("ISDECEASED", f) Then ISDECEASED = f

            obj = Nothing
            dffv = Nothing
            ' Follows the BIRTHDATE pattern: a string is parsed, a FuzzyDate is cast, and Nothing
            ' or DBNull is ignored.
            If dfi.TryGetValue("DECEASEDDATE", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(obj, String))
                        Else
                            DECEASEDDATE = CType(obj, FuzzyDate)
                        End If
                    End If
                End If
            End If

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", g) Then EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = g

            f = Nothing
            f = False
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", f) Then EDUCATIONALHISTORY_ISPRIMARYRECORD = f

            b = 0
            ' Byte 3 becomes Graduated. Graduation status and the graduation date are loaded
            ' separately with no consistency check.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", b) Then EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = CType(b, EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)

            obj = Nothing
            dffv = Nothing
            ' Example: a boxed Integer 2004 sets EDUCATIONALHISTORY_CLASSOF to 2004, and a DBNull
            ' value leaves it at its previous value.
            If dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            EDUCATIONALHISTORY_CLASSOF = DataListUtility.DataListStringValueToInt(CType(obj, String))
                        Else
                            EDUCATIONALHISTORY_CLASSOF = CType(obj, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", g) Then EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = g

            obj = Nothing
            dffv = Nothing
            ' Same string-or-FuzzyDate decision as the other fuzzy dates.
            If dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            EDUCATIONALHISTORY_STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(obj, String))
                        Else
                            EDUCATIONALHISTORY_STARTDATE = CType(obj, FuzzyDate)
                        End If
                    End If
                End If
            End If

            g = Guid.Empty
            ' The spouse reference and the spouse name fields are loaded one after another with no
            ' rule tying them together.
            If dfi.TryGetValueForPropertyAssignment("SPOUSEID", g) Then SPOUSEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", g) Then SPOUSE_RELATIONSHIPTYPECODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", g) Then SPOUSE_RECIPROCALTYPECODEID = g

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", s) Then SPOUSE_KEYNAME = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", s) Then SPOUSE_FIRSTNAME = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", s) Then SPOUSE_MIDDLENAME = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", s) Then SPOUSE_MAIDENNAME = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", s) Then SPOUSE_NICKNAME = s

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", g) Then SPOUSE_TITLECODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", g) Then SPOUSE_SUFFIXCODEID = g

            b = 0
            ' Casts to SPOUSE_GENDERCODEVALUES rather than GENDERCODEVALUES. The numbers agree,
            ' but the types are distinct.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", b) Then SPOUSE_GENDERCODE = CType(b, SPOUSE_GENDERCODEVALUES)

            obj = Nothing
            dffv = Nothing
            ' The spouse birth date uses the standard FuzzyDate block.
            If dfi.TryGetValue("SPOUSE_BIRTHDATE", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(obj, String))
                        Else
                            SPOUSE_BIRTHDATE = CType(obj, FuzzyDate)
                        End If
                    End If
                End If
            End If

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", g) Then SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = g

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", s) Then SPOUSE_EMAILADDRESS_EMAILADDRESS = s

            f = Nothing
            f = False
            ' Each copy flag is read separately; a missing flag stays as it was and does not
            ' default to True or False.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", f) Then SPOUSE_COPY_ADDRESS = f

            f = Nothing
            f = False
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", f) Then SPOUSE_COPY_PHONENUMBER = f

            f = Nothing
            f = False
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", f) Then SPOUSE_COPY_EMAILADDRESS = f

            g = Guid.Empty
            ' The PRIMARYBUSINESS_ keys are read in the same order as their declarations. Order
            ' does not matter for correctness, because each key is looked up by name.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", g) Then PRIMARYBUSINESSID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", g) Then PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", g) Then PRIMARYBUSINESS_RECIPROCALTYPECODEID = g

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", s) Then PRIMARYBUSINESS_KEYNAME = s

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", g) Then PRIMARYBUSINESS_PHONE_PHONETYPECODEID = g

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", s) Then PRIMARYBUSINESS_PHONE_NUMBER = s

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", g) Then PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = g

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", s) Then PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = s

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", g) Then PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", g) Then PRIMARYBUSINESS_ADDRESS_COUNTRYID = g

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", s) Then PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", s) Then PRIMARYBUSINESS_ADDRESS_CITY = s

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", g) Then PRIMARYBUSINESS_ADDRESS_STATEID = g

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", s) Then PRIMARYBUSINESS_ADDRESS_POSTCODE = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", s) Then PRIMARYBUSINESS_ADDRESS_CART = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", s) Then PRIMARYBUSINESS_ADDRESS_DPC = s

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", s) Then PRIMARYBUSINESS_ADDRESS_LOT = s

            f = Nothing
            f = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", f) Then PRIMARYBUSINESS_ADDRESS_DONOTMAIL = f

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", g) Then PRIMARYBUSINESS_INDUSTRYCODEID = g

            obj = Nothing
            dffv = Nothing
            ' The business counts reuse the row counts' string-or-integer handling under their own
            ' keys.
            If dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            PRIMARYBUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(obj, String))
                        Else
                            PRIMARYBUSINESS_NUMEMPLOYEES = CType(obj, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            obj = Nothing
            dffv = Nothing
            If dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            PRIMARYBUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(obj, String))
                        Else
                            PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(obj, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", s) Then PRIMARYBUSINESS_WEBADDRESS = s

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", g) Then PRIMARYBUSINESS_PARENTCORPID = g

            obj = Nothing
            dffv = Nothing
            ' Same list pattern as PHONES. Each child becomes a CONSTITUENCY_DATAITEM, and the
            ' array is replaced only when an Items collection is present.
            If dfi.TryGetValue("CONSTITUENCY", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        obj = obj.Items
                        If Not obj Is Nothing Then
                            Dim l As New List(Of CONSTITUENCY_DATAITEM)
                            For Each dfiChild As DataFormItem In CType(obj, System.Collections.IEnumerable)
                                Dim cvChild As New CONSTITUENCY_DATAITEM
                                ' Child dates are read inside CONSTITUENCY_DATAITEM.SetValues as
                                ' nullable DateTimes, not FuzzyDates.
                                cvChild.SetValues(dfiChild)
                                l.Add(cvChild)
                            Next

                            obj = l.ToArray
                            CONSTITUENCY = CType(obj, CONSTITUENCY_DATAITEM())
                        End If
                    End If
                End If
            End If

            obj = Nothing
            dffv = Nothing
            ' INTEREST children each receive an ID, an interest code and a note from their own
            ' item.
            If dfi.TryGetValue("INTEREST", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        obj = obj.Items
                        If Not obj Is Nothing Then
                            Dim l As New List(Of INTEREST_DATAITEM)
                            For Each dfiChild As DataFormItem In CType(obj, System.Collections.IEnumerable)
                                Dim cvChild As New INTEREST_DATAITEM
                                cvChild.SetValues(dfiChild)
                                l.Add(cvChild)
                            Next

                            obj = l.ToArray
                            INTEREST = CType(obj, INTEREST_DATAITEM())
                        End If
                    End If
                End If
            End If

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", g) Then CONSTIT_SECURITY_ATTRIBUTEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", g) Then GROUPTYPEID = g

            If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", dt) Then GROUPSTARTDATE = dt

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", s) Then GROUPDESCRIPTION = s

            obj = Nothing
            dffv = Nothing
            ' Group members are rebuilt the same way; an Items collection holding two items yields
            ' a two-element GROUPMEMBERS array.
            If dfi.TryGetValue("GROUPMEMBERS", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        obj = obj.Items
                        If Not obj Is Nothing Then
                            Dim l As New List(Of GROUPMEMBERS_DATAITEM)
                            For Each dfiChild As DataFormItem In CType(obj, System.Collections.IEnumerable)
                                Dim cvChild As New GROUPMEMBERS_DATAITEM
                                cvChild.SetValues(dfiChild)
                                l.Add(cvChild)
                            Next

                            obj = l.ToArray
                            GROUPMEMBERS = CType(obj, GROUPMEMBERS_DATAITEM())
                        End If
                    End If
                End If
            End If

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", g) Then ADDRESS_DONOTMAILREASONCODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", g) Then PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", g) Then EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", g) Then EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", g) Then EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", g) Then EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = g

            obj = Nothing
            dffv = Nothing
            ' A string value goes through DataListStringValueToInt; a boxed Integer is cast
            ' directly.
            If dfi.TryGetValue("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            EDUCATIONALHISTORY_PREFERREDCLASSYEAR = DataListUtility.DataListStringValueToInt(CType(obj, String))
                        Else
                            EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(obj, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", g) Then EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = g

            obj = Nothing
            dffv = Nothing
            ' The education source date follows the FuzzyDate pattern.
            If dfi.TryGetValue("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(obj, String))
                        Else
                            EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType(obj, FuzzyDate)
                        End If
                    End If
                End If
            End If

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_COMMENT", s) Then EDUCATIONALHISTORY_COMMENT = s

            obj = Nothing
            dffv = Nothing
            ' Affiliated entries are loaded with the common list logic and replace the previous
            ' AFFILIATEDADDITIONALINFORMATION array.
            If dfi.TryGetValue("AFFILIATEDADDITIONALINFORMATION", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        obj = obj.Items
                        If Not obj Is Nothing Then
                            Dim l As New List(Of AFFILIATEDADDITIONALINFORMATION_DATAITEM)
                            For Each dfiChild As DataFormItem In CType(obj, System.Collections.IEnumerable)
                                Dim cvChild As New AFFILIATEDADDITIONALINFORMATION_DATAITEM
                                cvChild.SetValues(dfiChild)
                                l.Add(cvChild)
                            Next

                            obj = l.ToArray
                            AFFILIATEDADDITIONALINFORMATION = CType(obj, AFFILIATEDADDITIONALINFORMATION_DATAITEM())
                        End If
                    End If
                End If
            End If

            obj = Nothing
            dffv = Nothing
            ' Unaffiliated entries use the same logic with
            ' UNAFFILIATEDADDITIONALINFORMATION_DATAITEM children.
            If dfi.TryGetValue("UNAFFILIATEDADDITIONALINFORMATION", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        obj = obj.Items
                        If Not obj Is Nothing Then
                            Dim l As New List(Of UNAFFILIATEDADDITIONALINFORMATION_DATAITEM)
                            For Each dfiChild As DataFormItem In CType(obj, System.Collections.IEnumerable)
                                Dim cvChild As New UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
                                cvChild.SetValues(dfiChild)
                                l.Add(cvChild)
                            Next

                            obj = l.ToArray
                            UNAFFILIATEDADDITIONALINFORMATION = CType(obj, UNAFFILIATEDADDITIONALINFORMATION_DATAITEM())
                        End If
                    End If
                End If
            End If

            obj = Nothing
            dffv = Nothing
            ' Involvement children contain FuzzyDates, which each child converts in its own
            ' SetValues.
            If dfi.TryGetValue("EDUCATIONALINVOLVEMENT", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        obj = obj.Items
                        If Not obj Is Nothing Then
                            Dim l As New List(Of EDUCATIONALINVOLVEMENT_DATAITEM)
                            For Each dfiChild As DataFormItem In CType(obj, System.Collections.IEnumerable)
                                Dim cvChild As New EDUCATIONALINVOLVEMENT_DATAITEM
                                cvChild.SetValues(dfiChild)
                                l.Add(cvChild)
                            Next

                            obj = l.ToArray
                            EDUCATIONALINVOLVEMENT = CType(obj, EDUCATIONALINVOLVEMENT_DATAITEM())
                        End If
                    End If
                End If
            End If

            obj = Nothing
            dffv = Nothing
            ' DATEGRADUATED and DATELEFT are read with the same fuzzy-date block and do not affect
            ' each other.
            If dfi.TryGetValue("EDUCATIONALHISTORY_DATEGRADUATED", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            EDUCATIONALHISTORY_DATEGRADUATED = DataListUtility.DataListStringValueToFuzzyDate(CType(obj, String))
                        Else
                            EDUCATIONALHISTORY_DATEGRADUATED = CType(obj, FuzzyDate)
                        End If
                    End If
                End If
            End If

            obj = Nothing
            dffv = Nothing
            If dfi.TryGetValue("EDUCATIONALHISTORY_DATELEFT", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        If TypeOf (obj) Is String Then
                            EDUCATIONALHISTORY_DATELEFT = DataListUtility.DataListStringValueToFuzzyDate(CType(obj, String))
                        Else
                            EDUCATIONALHISTORY_DATELEFT = CType(obj, FuzzyDate)
                        End If
                    End If
                End If
            End If

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_LEVELCODEID", g) Then EDUCATIONALHISTORY_LEVELCODEID = g

            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_REASONCODEID", g) Then EDUCATIONALHISTORY_REASONCODEID = g

            obj = Nothing
            dffv = Nothing
            ' Alternate lookup IDs are the last list loaded; each child gets its ID, type code and
            ' text.
            If dfi.TryGetValue("ALTERNATELOOKUPIDS", dffv) Then
                If Not dffv Is Nothing Then
                    obj = dffv.Value
                    If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                        obj = obj.Items
                        If Not obj Is Nothing Then
                            Dim l As New List(Of ALTERNATELOOKUPIDS_DATAITEM)
                            For Each dfiChild As DataFormItem In CType(obj, System.Collections.IEnumerable)
                                Dim cvChild As New ALTERNATELOOKUPIDS_DATAITEM
                                cvChild.SetValues(dfiChild)
                                l.Add(cvChild)
                            Next

                            obj = l.ToArray
                            ALTERNATELOOKUPIDS = CType(obj, ALTERNATELOOKUPIDS_DATAITEM())
                        End If
                    End If
                End If
            End If

            f = Nothing
            f = False
            ' Both primary-organization flags use the reset-then-lookup Boolean pattern.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", f) Then PRIMARYBUSINESS_ISPRIMARYORGANIZATION = f

            f = Nothing
            f = False
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARYORGANIZATION", f) Then ISPRIMARYORGANIZATION = f

            g = Guid.Empty
            ' The last field read. Nothing in SetValues depends on the order of lookups, so new
            ' keys can be added anywhere.
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENT_SITEID", g) Then CONSTITUENT_SITEID = g

        End Sub

        ''' <summary>
        ''' Builds a new DataFormItem from the current property values. Each value is staged in obj
        ''' and handed to SetValueIfNotNull under the key SetValues reads, which keeps save and load
        ''' symmetric.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            ' A fresh container on each call, so repeated saves never share state or carry over
            ' keys from earlier calls.
            Dim dfi As New DataFormItem
            Dim obj As Object = Nothing
            ' An enum value boxes to a non-Nothing object. For example, Household is passed as obj
            ' for ISORGANIZATION even when the form never set it.
            obj = ISORGANIZATION
            dfi.SetValueIfNotNull("ISORGANIZATION", obj)
            ' A Nothing string leaves obj as Nothing, which is the case the IfNotNull method
            ' exists for.
            obj = KEYNAME
            dfi.SetValueIfNotNull("KEYNAME", obj)
            obj = FIRSTNAME
            dfi.SetValueIfNotNull("FIRSTNAME", obj)
            obj = MIDDLENAME
            dfi.SetValueIfNotNull("MIDDLENAME", obj)
            obj = MAIDENNAME
            dfi.SetValueIfNotNull("MAIDENNAME", obj)
            obj = NICKNAME
            dfi.SetValueIfNotNull("NICKNAME", obj)
            ' Boxing an empty Nullable(Of Guid) produces Nothing, not a Guid. An unset TITLECODEID
            ' therefore stays Nothing, while a set one is boxed as a plain Guid.
            obj = TITLECODEID
            dfi.SetValueIfNotNull("TITLECODEID", obj)
            obj = SUFFIXCODEID
            dfi.SetValueIfNotNull("SUFFIXCODEID", obj)
            ' The date goes out as its storage string, which SetValues accepts back through its
            ' string branch. That is what makes the FuzzyDate round trip work.
            obj = BIRTHDATE.ToStorageString
            dfi.SetValueIfNotNull("BIRTHDATE", obj)
            obj = GENDERCODE
            dfi.SetValueIfNotNull("GENDERCODE", obj)
            obj = WEBADDRESS
            dfi.SetValueIfNotNull("WEBADDRESS", obj)
            obj = INDUSTRYCODEID
            dfi.SetValueIfNotNull("INDUSTRYCODEID", obj)
            obj = PARENTCORPID
            dfi.SetValueIfNotNull("PARENTCORPID", obj)
            ' Example: NUMEMPLOYEES of 12 is boxed as an Integer 12, while an unset value boxes to
            ' Nothing.
            obj = NUMEMPLOYEES
            dfi.SetValueIfNotNull("NUMEMPLOYEES", obj)
            obj = NUMSUBSIDIARIES
            dfi.SetValueIfNotNull("NUMSUBSIDIARIES", obj)
            obj = ADDRESS_ADDRESSTYPECODEID
            dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", obj)
            obj = ADDRESS_COUNTRYID
            dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", obj)
            obj = ADDRESS_ADDRESSBLOCK
            dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", obj)
            obj = ADDRESS_CITY
            dfi.SetValueIfNotNull("ADDRESS_CITY", obj)
            obj = ADDRESS_STATEID
            dfi.SetValueIfNotNull("ADDRESS_STATEID", obj)
            obj = ADDRESS_POSTCODE
            dfi.SetValueIfNotNull("ADDRESS_POSTCODE", obj)
            ' A nullable Boolean boxes to True, False or Nothing, so an unset do-not-mail flag is
            ' distinguishable from False.
            obj = ADDRESS_DONOTMAIL
            dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", obj)
            obj = ADDRESS_COUNTYCODEID
            dfi.SetValueIfNotNull("ADDRESS_COUNTYCODEID", obj)
            obj = ADDRESS_OMITFROMVALIDATION
            dfi.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", obj)
            obj = ADDRESS_CONGRESSIONALDISTRICTCODEID
            dfi.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", obj)
            obj = ADDRESS_STATEHOUSEDISTRICTCODEID
            dfi.SetValueIfNotNull("ADDRESS_STATEHOUSEDISTRICTCODEID", obj)
            obj = ADDRESS_STATESENATEDISTRICTCODEID
            dfi.SetValueIfNotNull("ADDRESS_STATESENATEDISTRICTCODEID", obj)
            obj = ADDRESS_LOCALPRECINCTCODEID
            dfi.SetValueIfNotNull("ADDRESS_LOCALPRECINCTCODEID", obj)
            obj = ADDRESS_INFOSOURCECODEID
            dfi.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", obj)
            obj = ADDRESS_REGIONCODEID
            dfi.SetValueIfNotNull("ADDRESS_REGIONCODEID", obj)
            ' A DateTime is passed as the boxed value itself, unlike FuzzyDate and MonthDay
            ' fields, which are converted to storage strings.
            obj = ADDRESS_LASTVALIDATIONATTEMPTDATE
            dfi.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", obj)
            obj = ADDRESS_VALIDATIONMESSAGE
            dfi.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", obj)
            obj = ADDRESS_CERTIFICATIONDATA
            dfi.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", obj)
            ' The list field is staged in obj, and the block below replaces it with an array of
            ' child items when it is not Nothing.
            obj = PHONES
            ' An array field can never be DBNull, so in practice this test separates Nothing from
            ' a real array. A Nothing array passes Nothing on.
            If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                Dim l As New List(Of DataFormItem)
                ' A Nothing element in PHONES would fail at the child call below, so callers
                ' filling the array must not leave gaps.
                For Each dfiChild As PHONES_DATAITEM In CType(obj, System.Collections.IEnumerable)
                    ' The child builds its own item. A phone with only NUMBER set produces a child
                    ' item holding just that key, because its other values are Nothing.
                    Dim dfiForChild As DataFormItem = dfiChild.BuildDataFormItemForSave
                    l.Add(dfiForChild)
                Next
                ' After this step obj holds an array of DataFormItem, not PHONES_DATAITEM. An
                ' empty PHONES array becomes an empty item array, unlike Nothing.
                obj = l.ToArray
            End If
            ' Called whether or not the array was converted, so a Nothing PHONES field reaches
            ' SetValueIfNotNull as Nothing.
            dfi.SetValueIfNotNull("PHONES", obj)
            obj = EMAILADDRESS_EMAILADDRESSTYPECODEID
            dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", obj)
            obj = EMAILADDRESS_EMAILADDRESS
            dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", obj)
            obj = CUSTOMIDENTIFIER
            dfi.SetValueIfNotNull("CUSTOMIDENTIFIER", obj)
            obj = SEQUENCE
            dfi.SetValueIfNotNull("SEQUENCE", obj)
            obj = ADDRESS_CART
            dfi.SetValueIfNotNull("ADDRESS_CART", obj)
            obj = ADDRESS_DPC
            dfi.SetValueIfNotNull("ADDRESS_DPC", obj)
            obj = ADDRESS_LOT
            dfi.SetValueIfNotNull("ADDRESS_LOT", obj)
            ' MonthDay start and end dates are serialised with ToStorageString, which matches the
            ' string branch of SetValues.
            obj = ADDRESS_STARTDATE.ToStorageString
            dfi.SetValueIfNotNull("ADDRESS_STARTDATE", obj)
            obj = ADDRESS_ENDDATE.ToStorageString
            dfi.SetValueIfNotNull("ADDRESS_ENDDATE", obj)
            obj = PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
            dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", obj)
            obj = PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
            dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", obj)
            obj = PRIMARYSALUTATION_NAMEFORMATTYPECODEID
            dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", obj)
            obj = PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
            dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", obj)
            ' ISDECEASED and DECEASEDDATE are staged independently; a date can be saved with the
            ' flag unset, and the reverse.
            obj = ISDECEASED
            dfi.SetValueIfNotNull("ISDECEASED", obj)
            obj = DECEASEDDATE.ToStorageString
            dfi.SetValueIfNotNull("DECEASEDDATE", obj)
            obj = EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", obj)
            obj = EDUCATIONALHISTORY_ISPRIMARYRECORD
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", obj)
            ' Status is an enum, so it is never Nothing and is written even as None.
            obj = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", obj)
            obj = EDUCATIONALHISTORY_CLASSOF
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", obj)
            obj = EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", obj)
            obj = EDUCATIONALHISTORY_STARTDATE.ToStorageString
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", obj)
            obj = SPOUSEID
            dfi.SetValueIfNotNull("SPOUSEID", obj)
            obj = SPOUSE_RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", obj)
            obj = SPOUSE_RECIPROCALTYPECODEID
            dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", obj)
            obj = SPOUSE_KEYNAME
            dfi.SetValueIfNotNull("SPOUSE_KEYNAME", obj)
            obj = SPOUSE_FIRSTNAME
            dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", obj)
            obj = SPOUSE_MIDDLENAME
            dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", obj)
            obj = SPOUSE_MAIDENNAME
            dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", obj)
            obj = SPOUSE_NICKNAME
            dfi.SetValueIfNotNull("SPOUSE_NICKNAME", obj)
            obj = SPOUSE_TITLECODEID
            dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", obj)
            obj = SPOUSE_SUFFIXCODEID
            dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", obj)
            ' Written as the SPOUSE_GENDERCODEVALUES enum value, including the default Unknown.
            obj = SPOUSE_GENDERCODE
            dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", obj)
            obj = SPOUSE_BIRTHDATE.ToStorageString
            dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", obj)
            obj = SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
            dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", obj)
            obj = SPOUSE_EMAILADDRESS_EMAILADDRESS
            dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", obj)
            ' The copy flags are passed as nullable Booleans, and nothing is copied here.
            obj = SPOUSE_COPY_ADDRESS
            dfi.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", obj)
            obj = SPOUSE_COPY_PHONENUMBER
            dfi.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", obj)
            obj = SPOUSE_COPY_EMAILADDRESS
            dfi.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", obj)
            obj = PRIMARYBUSINESSID
            dfi.SetValueIfNotNull("PRIMARYBUSINESSID", obj)
            obj = PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", obj)
            obj = PRIMARYBUSINESS_RECIPROCALTYPECODEID
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", obj)
            obj = PRIMARYBUSINESS_KEYNAME
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", obj)
            obj = PRIMARYBUSINESS_PHONE_PHONETYPECODEID
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", obj)
            obj = PRIMARYBUSINESS_PHONE_NUMBER
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", obj)
            obj = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", obj)
            obj = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", obj)
            obj = PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", obj)
            obj = PRIMARYBUSINESS_ADDRESS_COUNTRYID
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", obj)
            obj = PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", obj)
            obj = PRIMARYBUSINESS_ADDRESS_CITY
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", obj)
            obj = PRIMARYBUSINESS_ADDRESS_STATEID
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", obj)
            obj = PRIMARYBUSINESS_ADDRESS_POSTCODE
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", obj)
            obj = PRIMARYBUSINESS_ADDRESS_CART
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", obj)
            obj = PRIMARYBUSINESS_ADDRESS_DPC
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", obj)
            obj = PRIMARYBUSINESS_ADDRESS_LOT
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", obj)
            obj = PRIMARYBUSINESS_ADDRESS_DONOTMAIL
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", obj)
            obj = PRIMARYBUSINESS_INDUSTRYCODEID
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", obj)
            obj = PRIMARYBUSINESS_NUMEMPLOYEES
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", obj)
            obj = PRIMARYBUSINESS_NUMSUBSIDIARIES
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", obj)
            obj = PRIMARYBUSINESS_WEBADDRESS
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", obj)
            obj = PRIMARYBUSINESS_PARENTCORPID
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", obj)
            ' CONSTITUENCY is converted with the same per-element loop as PHONES, using each
            ' child's BuildDataFormItemForSave.
            obj = CONSTITUENCY
            If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                Dim l As New List(Of DataFormItem)
                For Each dfiChild As CONSTITUENCY_DATAITEM In CType(obj, System.Collections.IEnumerable)
                    Dim dfiForChild As DataFormItem = dfiChild.BuildDataFormItemForSave
                    l.Add(dfiForChild)
                Next
                obj = l.ToArray
            End If
            dfi.SetValueIfNotNull("CONSTITUENCY", obj)
            ' INTEREST uses the same conversion. An array of three interests becomes three child
            ' items in the same order.
            obj = INTEREST
            If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                Dim l As New List(Of DataFormItem)
                For Each dfiChild As INTEREST_DATAITEM In CType(obj, System.Collections.IEnumerable)
                    Dim dfiForChild As DataFormItem = dfiChild.BuildDataFormItemForSave
                    l.Add(dfiForChild)
                Next
                obj = l.ToArray
            End If
            dfi.SetValueIfNotNull("INTEREST", obj)
            obj = CONSTIT_SECURITY_ATTRIBUTEID
            dfi.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", obj)
            obj = GROUPTYPEID
            dfi.SetValueIfNotNull("GROUPTYPEID", obj)
            ' GROUPSTARTDATE goes out as a boxed DateTime or as Nothing.
            obj = GROUPSTARTDATE
            dfi.SetValueIfNotNull("GROUPSTARTDATE", obj)
            obj = GROUPDESCRIPTION
            dfi.SetValueIfNotNull("GROUPDESCRIPTION", obj)
            ' Each member becomes a two-key item at most, CONSTITUENTID and ISPRIMARY, since
            ' members carry no ID.
            obj = GROUPMEMBERS
            If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                Dim l As New List(Of DataFormItem)
                For Each dfiChild As GROUPMEMBERS_DATAITEM In CType(obj, System.Collections.IEnumerable)
                    Dim dfiForChild As DataFormItem = dfiChild.BuildDataFormItemForSave
                    l.Add(dfiForChild)
                Next
                obj = l.ToArray
            End If
            dfi.SetValueIfNotNull("GROUPMEMBERS", obj)
            obj = ADDRESS_DONOTMAILREASONCODEID
            dfi.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", obj)
            obj = PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", obj)
            obj = EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", obj)
            obj = EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", obj)
            obj = EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", obj)
            obj = EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", obj)
            obj = EDUCATIONALHISTORY_PREFERREDCLASSYEAR
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", obj)
            obj = EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", obj)
            ' The education source date is serialised the same way as the other fuzzy dates.
            obj = EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.ToStorageString
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", obj)
            obj = EDUCATIONALHISTORY_COMMENT
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_COMMENT", obj)
            ' The affiliated list is converted element by element, and the element order is
            ' preserved.
            obj = AFFILIATEDADDITIONALINFORMATION
            If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                Dim l As New List(Of DataFormItem)
                For Each dfiChild As AFFILIATEDADDITIONALINFORMATION_DATAITEM In CType(obj, System.Collections.IEnumerable)
                    Dim dfiForChild As DataFormItem = dfiChild.BuildDataFormItemForSave
                    l.Add(dfiForChild)
                Next
                obj = l.ToArray
            End If
            dfi.SetValueIfNotNull("AFFILIATEDADDITIONALINFORMATION", obj)
            ' Unaffiliated entries are converted the same way; a Nothing array is passed through
            ' unchanged as Nothing.
            obj = UNAFFILIATEDADDITIONALINFORMATION
            If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                Dim l As New List(Of DataFormItem)
                For Each dfiChild As UNAFFILIATEDADDITIONALINFORMATION_DATAITEM In CType(obj, System.Collections.IEnumerable)
                    Dim dfiForChild As DataFormItem = dfiChild.BuildDataFormItemForSave
                    l.Add(dfiForChild)
                Next
                obj = l.ToArray
            End If
            dfi.SetValueIfNotNull("UNAFFILIATEDADDITIONALINFORMATION", obj)
            ' Involvement children serialise their own FuzzyDates as storage strings inside their
            ' child items.
            obj = EDUCATIONALINVOLVEMENT
            If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                Dim l As New List(Of DataFormItem)
                For Each dfiChild As EDUCATIONALINVOLVEMENT_DATAITEM In CType(obj, System.Collections.IEnumerable)
                    Dim dfiForChild As DataFormItem = dfiChild.BuildDataFormItemForSave
                    l.Add(dfiForChild)
                Next
                obj = l.ToArray
            End If
            dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENT", obj)
            ' DATEGRADUATED and DATELEFT are written as storage strings under separate keys.
            obj = EDUCATIONALHISTORY_DATEGRADUATED.ToStorageString
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_DATEGRADUATED", obj)
            obj = EDUCATIONALHISTORY_DATELEFT.ToStorageString
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_DATELEFT", obj)
            obj = EDUCATIONALHISTORY_LEVELCODEID
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_LEVELCODEID", obj)
            obj = EDUCATIONALHISTORY_REASONCODEID
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_REASONCODEID", obj)
            ' Alternate lookup IDs are the final list converted with the shared loop pattern.
            obj = ALTERNATELOOKUPIDS
            If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                Dim l As New List(Of DataFormItem)
                For Each dfiChild As ALTERNATELOOKUPIDS_DATAITEM In CType(obj, System.Collections.IEnumerable)
                    Dim dfiForChild As DataFormItem = dfiChild.BuildDataFormItemForSave
                    l.Add(dfiForChild)
                Next
                obj = l.ToArray
            End If
            dfi.SetValueIfNotNull("ALTERNATELOOKUPIDS", obj)
            obj = PRIMARYBUSINESS_ISPRIMARYORGANIZATION
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", obj)
            obj = ISPRIMARYORGANIZATION
            dfi.SetValueIfNotNull("ISPRIMARYORGANIZATION", obj)
            obj = CONSTITUENT_SITEID
            dfi.SetValueIfNotNull("CONSTITUENT_SITEID", obj)
            ' The returned item is not stored anywhere. Later property changes need another call
            ' to take effect.
            Return dfi
        End Function

        ''' <summary>
        ''' The override that base-class code uses to load this object. It simply forwards to
        ''' SetValues, so it has the same merge behaviour: absent keys leave properties unchanged.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' Child type for one PHONES entry. Its Friend SetValues and BuildDataFormItemForSave can
        ''' be called only from the same assembly, which is how the parent uses them.
        ''' </summary>
        Public NotInheritable Class PHONES_DATAITEM

            ''' <summary>
            ''' A nullable ID lets a child item exist with no ID set; an unset ID is left out of the
            ''' child's saved item.
            ''' </summary>
            Private _ID As System.Nullable(Of System.Guid)
            Public Property ID() As System.Nullable(Of System.Guid)
                Get
                    Return _ID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _ID = value
                End Set
            End Property

            Private _PHONETYPECODEID As System.Nullable(Of System.Guid)
            Public Property PHONETYPECODEID() As System.Nullable(Of System.Guid)
                Get
                    Return _PHONETYPECODEID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _PHONETYPECODEID = value
                End Set
            End Property

            Private _NUMBER As String
            Public Property NUMBER() As String
                Get
                    Return _NUMBER
                End Get
                Set(ByVal value As String)
                    _NUMBER = value
                End Set
            End Property

            ''' <summary>
            ''' ISPRIMARY is carried as a nullable flag. Nothing in this class makes sure only one
            ''' phone is marked primary.
            ''' </summary>
            Private _ISPRIMARY As System.Nullable(Of Boolean)
            Public Property ISPRIMARY() As System.Nullable(Of Boolean)
                Get
                    Return _ISPRIMARY
                End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                    _ISPRIMARY = value
                End Set
            End Property

            ''' <summary>
            ''' The phone's own sequence number is separate from the row-level SEQUENCE.
            ''' </summary>
            Private _SEQUENCE As System.Nullable(Of Integer)
            Public Property SEQUENCE() As System.Nullable(Of Integer)
                Get
                    Return _SEQUENCE
                End Get
                Set(ByVal value As System.Nullable(Of Integer))
                    _SEQUENCE = value
                End Set
            End Property

            ''' <summary>
            ''' Works like the parent's SetValues on a smaller set: typed lookups for the Guid,
            ''' string and Boolean fields, and the explicit block for SEQUENCE. Absent keys leave
            ''' properties untouched.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim obj As Object = Nothing
                Dim dffv As DataFormFieldValue = Nothing
                Dim s As String = Nothing
                Dim g As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", g) Then ID = g

                g = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", g) Then PHONETYPECODEID = g

                s = Nothing
                If dfi.TryGetValueForPropertyAssignment("NUMBER", s) Then NUMBER = s

                ' A successful lookup assigns a definite True or False; only an absent key leaves
                ' ISPRIMARY as Nothing.
                Dim f As Boolean = Nothing
                f = False
                If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", f) Then ISPRIMARY = f

                obj = Nothing
                dffv = Nothing
                ' Accepts a string or a boxed Integer. Example: a boxed Integer 2 sets SEQUENCE to
                ' 2, and DBNull leaves it unchanged.
                If dfi.TryGetValue("SEQUENCE", dffv) Then
                    If Not dffv Is Nothing Then
                        obj = dffv.Value
                        If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                            If TypeOf (obj) Is String Then
                                SEQUENCE = DataListUtility.DataListStringValueToInt(CType(obj, String))
                            Else
                                SEQUENCE = CType(obj, System.Nullable(Of Integer))
                            End If
                        End If
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Called by the parent for each element of PHONES. Nullable values that are unset box
            ''' to Nothing and reach SetValueIfNotNull as Nothing.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As New DataFormItem
                Dim obj As Object = Nothing
                obj = ID
                dfi.SetValueIfNotNull("ID", obj)
                obj = PHONETYPECODEID
                dfi.SetValueIfNotNull("PHONETYPECODEID", obj)
                obj = NUMBER
                dfi.SetValueIfNotNull("NUMBER", obj)
                obj = ISPRIMARY
                dfi.SetValueIfNotNull("ISPRIMARY", obj)
                obj = SEQUENCE
                dfi.SetValueIfNotNull("SEQUENCE", obj)
                Return dfi
            End Function
        End Class

        ''' <summary>
        ''' Child type for one CONSTITUENCY entry: an ID, a constituency code, a date range and a
        ''' sequence number.
        ''' </summary>
        Public NotInheritable Class CONSTITUENCY_DATAITEM

            Private _ID As System.Nullable(Of System.Guid)
            Public Property ID() As System.Nullable(Of System.Guid)
                Get
                    Return _ID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _ID = value
                End Set
            End Property

            Private _CONSTITUENCYCODEID As System.Nullable(Of System.Guid)
            Public Property CONSTITUENCYCODEID() As System.Nullable(Of System.Guid)
                Get
                    Return _CONSTITUENCYCODEID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _CONSTITUENCYCODEID = value
                End Set
            End Property

            ''' <summary>
            ''' DATEFROM and DATETO are nullable DateTimes, not FuzzyDates, so they are loaded by
            ''' the DateTime lookup and saved as boxed DateTime values.
            ''' </summary>
            Private _DATEFROM As System.Nullable(Of System.DateTime)
            Public Property DATEFROM() As System.Nullable(Of System.DateTime)
                Get
                    Return _DATEFROM
                End Get
                Set(ByVal value As System.Nullable(Of System.DateTime))
                    _DATEFROM = value
                End Set
            End Property

            Private _DATETO As System.Nullable(Of System.DateTime)
            Public Property DATETO() As System.Nullable(Of System.DateTime)
                Get
                    Return _DATETO
                End Get
                Set(ByVal value As System.Nullable(Of System.DateTime))
                    _DATETO = value
                End Set
            End Property

            Private _SEQUENCE As System.Nullable(Of Integer)
            Public Property SEQUENCE() As System.Nullable(Of Integer)
                Get
                    Return _SEQUENCE
                End Get
                Set(ByVal value As System.Nullable(Of Integer))
                    _SEQUENCE = value
                End Set
            End Property

            ''' <summary>
            ''' Loads the Guid fields first, then both dates through one nullable Date holder, then
            ''' SEQUENCE through the string-or-integer block.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim obj As Object = Nothing
                Dim dffv As DataFormFieldValue = Nothing
                Dim g As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", g) Then ID = g

                g = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", g) Then CONSTITUENCYCODEID = g

                ' In Visual Basic Date is the same type as System.DateTime, so this holder matches
                ' the DateTime properties.
                Dim d As System.Nullable(Of Date) = Nothing
                If dfi.TryGetValueForPropertyAssignment("DATEFROM", d) Then DATEFROM = d

                If dfi.TryGetValueForPropertyAssignment("DATETO", d) Then DATETO = d

                obj = Nothing
                dffv = Nothing
                If dfi.TryGetValue("SEQUENCE", dffv) Then
                    If Not dffv Is Nothing Then
                        obj = dffv.Value
                        If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                            If TypeOf (obj) Is String Then
                                SEQUENCE = DataListUtility.DataListStringValueToInt(CType(obj, String))
                            Else
                                SEQUENCE = CType(obj, System.Nullable(Of Integer))
                            End If
                        End If
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Serialises the five fields under their own names. An unset date range boxes to
            ''' Nothing for both DATEFROM and DATETO.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As New DataFormItem
                Dim obj As Object = Nothing
                obj = ID
                dfi.SetValueIfNotNull("ID", obj)
                obj = CONSTITUENCYCODEID
                dfi.SetValueIfNotNull("CONSTITUENCYCODEID", obj)
                obj = DATEFROM
                dfi.SetValueIfNotNull("DATEFROM", obj)
                obj = DATETO
                dfi.SetValueIfNotNull("DATETO", obj)
                obj = SEQUENCE
                dfi.SetValueIfNotNull("SEQUENCE", obj)
                Return dfi
            End Function
        End Class

        ''' <summary>
        ''' Child type for one INTEREST entry: an ID, an interest code and a free-text note.
        ''' </summary>
        Public NotInheritable Class INTEREST_DATAITEM

            Private _ID As System.Nullable(Of System.Guid)
            Public Property ID() As System.Nullable(Of System.Guid)
                Get
                    Return _ID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _ID = value
                End Set
            End Property

            Private _CONSTITUENTINTERESTCODEID As System.Nullable(Of System.Guid)
            Public Property CONSTITUENTINTERESTCODEID() As System.Nullable(Of System.Guid)
                Get
                    Return _CONSTITUENTINTERESTCODEID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _CONSTITUENTINTERESTCODEID = value
                End Set
            End Property

            Private _NOTE As String
            Public Property NOTE() As String
                Get
                    Return _NOTE
                End Get
                Set(ByVal value As String)
                    _NOTE = value
                End Set
            End Property

            ''' <summary>
            ''' Only the Guid and string lookups are used. obj and dffv are declared but unused in
            ''' this child.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim obj As Object = Nothing
                Dim dffv As DataFormFieldValue = Nothing
                Dim s As String = Nothing
                Dim g As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", g) Then ID = g

                g = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", g) Then CONSTITUENTINTERESTCODEID = g

                s = Nothing
                If dfi.TryGetValueForPropertyAssignment("NOTE", s) Then NOTE = s

            End Sub

            ''' <summary>
            ''' Each of the three fields is staged in obj and passed to SetValueIfNotNull, following
            ''' the parent's pattern.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As New DataFormItem
                Dim obj As Object = Nothing
                obj = ID
                dfi.SetValueIfNotNull("ID", obj)
                obj = CONSTITUENTINTERESTCODEID
                dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", obj)
                obj = NOTE
                dfi.SetValueIfNotNull("NOTE", obj)
                Return dfi
            End Function
        End Class

        ''' <summary>
        ''' Child type for a GROUPMEMBERS entry: a reference to a constituent and whether that
        ''' member is primary. No ID is kept for the entry itself.
        ''' </summary>
        Public NotInheritable Class GROUPMEMBERS_DATAITEM

            Private _CONSTITUENTID As System.Nullable(Of System.Guid)
            Public Property CONSTITUENTID() As System.Nullable(Of System.Guid)
                Get
                    Return _CONSTITUENTID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _CONSTITUENTID = value
                End Set
            End Property

            Private _ISPRIMARY As System.Nullable(Of Boolean)
            Public Property ISPRIMARY() As System.Nullable(Of Boolean)
                Get
                    Return _ISPRIMARY
                End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                    _ISPRIMARY = value
                End Set
            End Property

            ''' <summary>
            ''' Reads CONSTITUENTID through the Guid holder and ISPRIMARY through the Boolean
            ''' holder; both are assigned only when their keys are present.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim obj As Object = Nothing
                Dim dffv As DataFormFieldValue = Nothing
                Dim g As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", g) Then CONSTITUENTID = g

                Dim f As Boolean = Nothing
                f = False
                If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", f) Then ISPRIMARY = f

            End Sub

            ''' <summary>
            ''' Produces at most two keys. A member with only CONSTITUENTID set yields an item
            ''' without ISPRIMARY.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As New DataFormItem
                Dim obj As Object = Nothing
                obj = CONSTITUENTID
                dfi.SetValueIfNotNull("CONSTITUENTID", obj)
                obj = ISPRIMARY
                dfi.SetValueIfNotNull("ISPRIMARY", obj)
                Return dfi
            End Function
        End Class

        ''' <summary>
        ''' Child type for an affiliated entry, built from three academic catalog references plus an
        ''' ID.
        ''' </summary>
        Public NotInheritable Class AFFILIATEDADDITIONALINFORMATION_DATAITEM

            Private _ID As System.Nullable(Of System.Guid)
            Public Property ID() As System.Nullable(Of System.Guid)
                Get
                    Return _ID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _ID = value
                End Set
            End Property

            Private _ACADEMICCATALOGCOLLEGEID As System.Nullable(Of System.Guid)
            Public Property ACADEMICCATALOGCOLLEGEID() As System.Nullable(Of System.Guid)
                Get
                    Return _ACADEMICCATALOGCOLLEGEID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _ACADEMICCATALOGCOLLEGEID = value
                End Set
            End Property

            Private _ACADEMICCATALOGDEPARTMENTID As System.Nullable(Of System.Guid)
            Public Property ACADEMICCATALOGDEPARTMENTID() As System.Nullable(Of System.Guid)
                Get
                    Return _ACADEMICCATALOGDEPARTMENTID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _ACADEMICCATALOGDEPARTMENTID = value
                End Set
            End Property

            Private _ACADEMICCATALOGDEGREETYPEID As System.Nullable(Of System.Guid)
            Public Property ACADEMICCATALOGDEGREETYPEID() As System.Nullable(Of System.Guid)
                Get
                    Return _ACADEMICCATALOGDEGREETYPEID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _ACADEMICCATALOGDEGREETYPEID = value
                End Set
            End Property

            ''' <summary>
            ''' All four fields are Guids, so a single holder, reset before each lookup, serves them
            ''' all.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim obj As Object = Nothing
                Dim dffv As DataFormFieldValue = Nothing
                Dim g As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", g) Then ID = g

                g = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", g) Then ACADEMICCATALOGCOLLEGEID = g

                g = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", g) Then ACADEMICCATALOGDEPARTMENTID = g

                g = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEGREETYPEID", g) Then ACADEMICCATALOGDEGREETYPEID = g

            End Sub

            ''' <summary>
            ''' Unset references box to Nothing; set ones are written as Guids under their own keys.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As New DataFormItem
                Dim obj As Object = Nothing
                obj = ID
                dfi.SetValueIfNotNull("ID", obj)
                obj = ACADEMICCATALOGCOLLEGEID
                dfi.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", obj)
                obj = ACADEMICCATALOGDEPARTMENTID
                dfi.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", obj)
                obj = ACADEMICCATALOGDEGREETYPEID
                dfi.SetValueIfNotNull("ACADEMICCATALOGDEGREETYPEID", obj)
                Return dfi
            End Function
        End Class

        ''' <summary>
        ''' Child type for an unaffiliated entry. It uses code-table Guids for college, department
        ''' and degree type where the affiliated type uses catalog IDs.
        ''' </summary>
        Public NotInheritable Class UNAFFILIATEDADDITIONALINFORMATION_DATAITEM

            Private _ID As System.Nullable(Of System.Guid)
            Public Property ID() As System.Nullable(Of System.Guid)
                Get
                    Return _ID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _ID = value
                End Set
            End Property

            Private _EDUCATIONALCOLLEGECODEID As System.Nullable(Of System.Guid)
            Public Property EDUCATIONALCOLLEGECODEID() As System.Nullable(Of System.Guid)
                Get
                    Return _EDUCATIONALCOLLEGECODEID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _EDUCATIONALCOLLEGECODEID = value
                End Set
            End Property

            Private _EDUCATIONALDEPARTMENTCODEID As System.Nullable(Of System.Guid)
            Public Property EDUCATIONALDEPARTMENTCODEID() As System.Nullable(Of System.Guid)
                Get
                    Return _EDUCATIONALDEPARTMENTCODEID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _EDUCATIONALDEPARTMENTCODEID = value
                End Set
            End Property

            Private _EDUCATIONALDEGREETYPECODEID As System.Nullable(Of System.Guid)
            Public Property EDUCATIONALDEGREETYPECODEID() As System.Nullable(Of System.Guid)
                Get
                    Return _EDUCATIONALDEGREETYPECODEID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _EDUCATIONALDEGREETYPECODEID = value
                End Set
            End Property

            ''' <summary>
            ''' Same four-Guid lookup pattern as the affiliated child, with different key names.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim obj As Object = Nothing
                Dim dffv As DataFormFieldValue = Nothing
                Dim g As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", g) Then ID = g

                g = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", g) Then EDUCATIONALCOLLEGECODEID = g

                g = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", g) Then EDUCATIONALDEPARTMENTCODEID = g

                g = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEGREETYPECODEID", g) Then EDUCATIONALDEGREETYPECODEID = g

            End Sub

            ''' <summary>
            ''' The key strings here must match those in this child's SetValues for the entry to
            ''' survive a round trip.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As New DataFormItem
                Dim obj As Object = Nothing
                obj = ID
                dfi.SetValueIfNotNull("ID", obj)
                obj = EDUCATIONALCOLLEGECODEID
                dfi.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", obj)
                obj = EDUCATIONALDEPARTMENTCODEID
                dfi.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", obj)
                obj = EDUCATIONALDEGREETYPECODEID
                dfi.SetValueIfNotNull("EDUCATIONALDEGREETYPECODEID", obj)
                Return dfi
            End Function
        End Class

        ''' <summary>
        ''' Child type for one involvement entry: a type code, a name, a fuzzy date range, an
        ''' institution, a comment and an award code.
        ''' </summary>
        Public NotInheritable Class EDUCATIONALINVOLVEMENT_DATAITEM

            Private _ID As System.Nullable(Of System.Guid)
            Public Property ID() As System.Nullable(Of System.Guid)
                Get
                    Return _ID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _ID = value
                End Set
            End Property

            Private _EDUCATIONALINVOLVEMENTTYPECODEID As System.Nullable(Of System.Guid)
            Public Property EDUCATIONALINVOLVEMENTTYPECODEID() As System.Nullable(Of System.Guid)
                Get
                    Return _EDUCATIONALINVOLVEMENTTYPECODEID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _EDUCATIONALINVOLVEMENTTYPECODEID = value
                End Set
            End Property

            Private _NAME As String
            Public Property NAME() As String
                Get
                    Return _NAME
                End Get
                Set(ByVal value As String)
                    _NAME = value
                End Set
            End Property

            ''' <summary>
            ''' DATEFROM and DATETO are FuzzyDates, so this child handles the string-or-object
            ''' conversion that the other children avoid.
            ''' </summary>
            Private _DATEFROM As FuzzyDate
            Public Property DATEFROM() As FuzzyDate
                Get
                    Return _DATEFROM
                End Get
                Set(ByVal value As FuzzyDate)
                    _DATEFROM = value
                End Set
            End Property

            Private _DATETO As FuzzyDate
            Public Property DATETO() As FuzzyDate
                Get
                    Return _DATETO
                End Get
                Set(ByVal value As FuzzyDate)
                    _DATETO = value
                End Set
            End Property

            Private _EDUCATIONALINSTITUTIONID As System.Nullable(Of System.Guid)
            Public Property EDUCATIONALINSTITUTIONID() As System.Nullable(Of System.Guid)
                Get
                    Return _EDUCATIONALINSTITUTIONID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _EDUCATIONALINSTITUTIONID = value
                End Set
            End Property

            Private _COMMENT As String
            Public Property COMMENT() As String
                Get
                    Return _COMMENT
                End Get
                Set(ByVal value As String)
                    _COMMENT = value
                End Set
            End Property

            Private _EDUCATIONALINVOLVEMENTAWARDCODEID As System.Nullable(Of System.Guid)
            Public Property EDUCATIONALINVOLVEMENTAWARDCODEID() As System.Nullable(Of System.Guid)
                Get
                    Return _EDUCATIONALINVOLVEMENTAWARDCODEID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _EDUCATIONALINVOLVEMENTAWARDCODEID = value
                End Set
            End Property

            ''' <summary>
            ''' Mixes typed lookups for the Guid and string fields with explicit value blocks for
            ''' the two fuzzy dates; absent keys leave properties unchanged.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim obj As Object = Nothing
                Dim dffv As DataFormFieldValue = Nothing
                Dim s As String = Nothing
                Dim g As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", g) Then ID = g

                g = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTTYPECODEID", g) Then EDUCATIONALINVOLVEMENTTYPECODEID = g

                s = Nothing
                If dfi.TryGetValueForPropertyAssignment("NAME", s) Then NAME = s

                obj = Nothing
                dffv = Nothing
                ' A string value is parsed by DataListStringValueToFuzzyDate, a FuzzyDate is cast,
                ' and Nothing or DBNull is skipped.
                If dfi.TryGetValue("DATEFROM", dffv) Then
                    If Not dffv Is Nothing Then
                        obj = dffv.Value
                        If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                            If TypeOf (obj) Is String Then
                                DATEFROM = DataListUtility.DataListStringValueToFuzzyDate(CType(obj, String))
                            Else
                                DATEFROM = CType(obj, FuzzyDate)
                            End If
                        End If
                    End If
                End If

                obj = Nothing
                dffv = Nothing
                If dfi.TryGetValue("DATETO", dffv) Then
                    If Not dffv Is Nothing Then
                        obj = dffv.Value
                        If Not obj Is Nothing AndAlso obj IsNot System.DBNull.Value Then
                            If TypeOf (obj) Is String Then
                                DATETO = DataListUtility.DataListStringValueToFuzzyDate(CType(obj, String))
                            Else
                                DATETO = CType(obj, FuzzyDate)
                            End If
                        End If
                    End If
                End If

                g = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONID", g) Then EDUCATIONALINSTITUTIONID = g

                s = Nothing
                If dfi.TryGetValueForPropertyAssignment("COMMENT", s) Then COMMENT = s

                g = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTAWARDCODEID", g) Then EDUCATIONALINVOLVEMENTAWARDCODEID = g

            End Sub

            ''' <summary>
            ''' Serialises the involvement entry, converting its two dates to storage strings so
            ''' that this child's SetValues can parse them back.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As New DataFormItem
                Dim obj As Object = Nothing
                obj = ID
                dfi.SetValueIfNotNull("ID", obj)
                obj = EDUCATIONALINVOLVEMENTTYPECODEID
                dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTTYPECODEID", obj)
                obj = NAME
                dfi.SetValueIfNotNull("NAME", obj)
                ' ToStorageString is what makes the string branch in SetValues the one a saved
                ' item takes on reload.
                obj = DATEFROM.ToStorageString
                dfi.SetValueIfNotNull("DATEFROM", obj)
                obj = DATETO.ToStorageString
                dfi.SetValueIfNotNull("DATETO", obj)
                obj = EDUCATIONALINSTITUTIONID
                dfi.SetValueIfNotNull("EDUCATIONALINSTITUTIONID", obj)
                obj = COMMENT
                dfi.SetValueIfNotNull("COMMENT", obj)
                obj = EDUCATIONALINVOLVEMENTAWARDCODEID
                dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTAWARDCODEID", obj)
                Return dfi
            End Function
        End Class

        ''' <summary>
        ''' Child type for one alternate lookup entry: an ID, a type code and the lookup text.
        ''' </summary>
        Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM

            Private _ID As System.Nullable(Of System.Guid)
            Public Property ID() As System.Nullable(Of System.Guid)
                Get
                    Return _ID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _ID = value
                End Set
            End Property

            Private _ALTERNATELOOKUPIDTYPECODEID As System.Nullable(Of System.Guid)
            Public Property ALTERNATELOOKUPIDTYPECODEID() As System.Nullable(Of System.Guid)
                Get
                    Return _ALTERNATELOOKUPIDTYPECODEID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _ALTERNATELOOKUPIDTYPECODEID = value
                End Set
            End Property

            Private _ALTERNATELOOKUPID As String
            Public Property ALTERNATELOOKUPID() As String
                Get
                    Return _ALTERNATELOOKUPID
                End Get
                Set(ByVal value As String)
                    _ALTERNATELOOKUPID = value
                End Set
            End Property

            ''' <summary>
            ''' Reads the two Guids through a reset Guid holder and the text through the string
            ''' holder.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim obj As Object = Nothing
                Dim dffv As DataFormFieldValue = Nothing
                Dim s As String = Nothing
                Dim g As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", g) Then ID = g

                g = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", g) Then ALTERNATELOOKUPIDTYPECODEID = g

                s = Nothing
                If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", s) Then ALTERNATELOOKUPID = s

            End Sub

            ''' <summary>
            ''' Writes ID, type code and text. An entry with only text set produces a child item
            ''' containing just ALTERNATELOOKUPID.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As New DataFormItem
                Dim obj As Object = Nothing
                obj = ID
                dfi.SetValueIfNotNull("ID", obj)
                obj = ALTERNATELOOKUPIDTYPECODEID
                dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", obj)
                obj = ALTERNATELOOKUPID
                dfi.SetValueIfNotNull("ALTERNATELOOKUPID", obj)
                Return dfi
            End Function
        End Class

    End Class

End Namespace
