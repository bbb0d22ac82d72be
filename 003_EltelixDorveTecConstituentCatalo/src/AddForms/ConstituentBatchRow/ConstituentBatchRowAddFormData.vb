' Holds one constituent batch row as typed properties and converts it to and from the generic
' DataFormItem that the data-form web API exchanges. Values come in through the constructors or
' SetValuesFromDataFormItem, and all of these end in SetValues. SetValues copies each named field
' it finds onto the matching property and leaves every other property as it was. Values go out
' through ToDataFormItem, which calls BuildDataFormItemForSave to write each property back under
' the same field name. Repeating groups such as PHONES or CONSTITUENCY are arrays of nested item
' classes, and the outer methods call each element's own SetValues and BuildDataFormItemForSave.
' The key strings used when loading and when saving must stay identical, or a value is lost on a
' load-then-save round trip.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.ConstituentBatchRow

'''<exclude />
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentBatchRowAddFormData
    Inherits Eltelix.DorveTec.WebAPI.AddFormData

    'ISORGANIZATION
    Private _ISORGANIZATION As ISORGANIZATIONVALUES

    'KEYNAME
    Private _KEYNAME As String

    'FIRSTNAME
    Private _FIRSTNAME As String

    'MIDDLENAME
    Private _MIDDLENAME As String

    'MAIDENNAME
    Private _MAIDENNAME As String

    'NICKNAME
    Private _NICKNAME As String

    'TITLECODEID
    Private _TITLECODEID As System.Nullable(Of Guid)

    'SUFFIXCODEID
    Private _SUFFIXCODEID As System.Nullable(Of Guid)

    'BIRTHDATE
    Private _BIRTHDATE As Global.Eltelix.DorveTec.FuzzyDate = "00000000"

    'GENDERCODE
    Private _GENDERCODE As GENDERCODEVALUES = GENDERCODEVALUES.Unknown

    'WEBADDRESS
    Private _WEBADDRESS As String

    'INDUSTRYCODEID
    Private _INDUSTRYCODEID As System.Nullable(Of Guid)

    'PARENTCORPID
    Private _PARENTCORPID As System.Nullable(Of Guid)

    'NUMEMPLOYEES
    Private _NUMEMPLOYEES As System.Nullable(Of Integer) = 0

    'NUMSUBSIDIARIES
    Private _NUMSUBSIDIARIES As System.Nullable(Of Integer) = 0

    'ADDRESS_ADDRESSTYPECODEID
    Private _ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of Guid)

    'ADDRESS_COUNTRYID
    Private _ADDRESS_COUNTRYID As System.Nullable(Of Guid)

    'ADDRESS_ADDRESSBLOCK
    Private _ADDRESS_ADDRESSBLOCK As String

    'ADDRESS_CITY
    Private _ADDRESS_CITY As String

    'ADDRESS_STATEID
    Private _ADDRESS_STATEID As System.Nullable(Of Guid)

    'ADDRESS_POSTCODE
    Private _ADDRESS_POSTCODE As String

    'ADDRESS_DONOTMAIL
    Private _ADDRESS_DONOTMAIL As System.Nullable(Of Boolean) = False

    'ADDRESS_COUNTYCODEID
    Private _ADDRESS_COUNTYCODEID As System.Nullable(Of Guid)

    'ADDRESS_OMITFROMVALIDATION
    Private _ADDRESS_OMITFROMVALIDATION As System.Nullable(Of Boolean) = False

    'ADDRESS_CONGRESSIONALDISTRICTCODEID
    Private _ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Nullable(Of Guid)

    'ADDRESS_STATEHOUSEDISTRICTCODEID
    Private _ADDRESS_STATEHOUSEDISTRICTCODEID As System.Nullable(Of Guid)

    'ADDRESS_STATESENATEDISTRICTCODEID
    Private _ADDRESS_STATESENATEDISTRICTCODEID As System.Nullable(Of Guid)

    'ADDRESS_LOCALPRECINCTCODEID
    Private _ADDRESS_LOCALPRECINCTCODEID As System.Nullable(Of Guid)

    'ADDRESS_INFOSOURCECODEID
    Private _ADDRESS_INFOSOURCECODEID As System.Nullable(Of Guid)

    'ADDRESS_REGIONCODEID
    Private _ADDRESS_REGIONCODEID As System.Nullable(Of Guid)

    'ADDRESS_VALIDATIONMESSAGE
    Private _ADDRESS_VALIDATIONMESSAGE As String

    'ADDRESS_LASTVALIDATIONATTEMPTDATE
    Private _ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)

    'ADDRESS_CERTIFICATIONDATA
    Private _ADDRESS_CERTIFICATIONDATA As System.Nullable(Of Integer) = 0

    'PHONES
    Public PHONES As ConstituentBatchRowAddFormData.PHONES_DATAITEM()

    'EMAILADDRESS_EMAILADDRESSTYPECODEID
    Private _EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of Guid)

    'EMAILADDRESS_EMAILADDRESS
    Private _EMAILADDRESS_EMAILADDRESS As String

    'CUSTOMIDENTIFIER
    Private _CUSTOMIDENTIFIER As String

    'SEQUENCE
    Private _SEQUENCE As System.Nullable(Of Integer)

    'ADDRESS_CART
    Private _ADDRESS_CART As String

    'ADDRESS_DPC
    Private _ADDRESS_DPC As String

    'ADDRESS_LOT
    Private _ADDRESS_LOT As String

    'ADDRESS_STARTDATE
    Private _ADDRESS_STARTDATE As Global.Eltelix.DorveTec.MonthDay = "0000"

    'ADDRESS_ENDDATE
    Private _ADDRESS_ENDDATE As Global.Eltelix.DorveTec.MonthDay = "0000"

    'PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
    Private _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As System.Nullable(Of Guid)

    'PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
    Private _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As System.Nullable(Of Guid)

    'PRIMARYSALUTATION_NAMEFORMATTYPECODEID
    Private _PRIMARYSALUTATION_NAMEFORMATTYPECODEID As System.Nullable(Of Guid)

    'PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
    Private _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As System.Nullable(Of Guid)

    'ISDECEASED
    Private _ISDECEASED As System.Nullable(Of Boolean) = False

    'DECEASEDDATE
    Private _DECEASEDDATE As Global.Eltelix.DorveTec.FuzzyDate = "00000000"

    'EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
    Private _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As System.Nullable(Of Guid)

    'EDUCATIONALHISTORY_ISPRIMARYRECORD
    Private _EDUCATIONALHISTORY_ISPRIMARYRECORD As System.Nullable(Of Boolean) = False

    'EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID
    Private _EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID As System.Nullable(Of Guid)

    'EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID
    Private _EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID As System.Nullable(Of Guid)

    'EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
    Private _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown

    'EDUCATIONALHISTORY_CLASSOF
    Private _EDUCATIONALHISTORY_CLASSOF As System.Nullable(Of Integer) = "0"

    'EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
    Private _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As System.Nullable(Of Guid)

    'EDUCATIONALHISTORY_GPA
    Private _EDUCATIONALHISTORY_GPA As Decimal = Nothing

    'EDUCATIONALHISTORY_STARTDATE
    Private _EDUCATIONALHISTORY_STARTDATE As Global.Eltelix.DorveTec.FuzzyDate = "00000000"

    'EDUCATIONALHISTORY_ENDDATE
    Private _EDUCATIONALHISTORY_ENDDATE As Global.Eltelix.DorveTec.FuzzyDate = "00000000"

    'EDUCATIONALHISTORY_KNOWNNAME
    Private _EDUCATIONALHISTORY_KNOWNNAME As String

    'EDUCATIONALHISTORY_FRATERNITY
    Private _EDUCATIONALHISTORY_FRATERNITY As String

    'SPOUSEID
    Private _SPOUSEID As System.Nullable(Of Guid)

    'SPOUSE_RELATIONSHIPTYPECODEID
    Private _SPOUSE_RELATIONSHIPTYPECODEID As System.Nullable(Of Guid)

    'SPOUSE_RECIPROCALTYPECODEID
    Private _SPOUSE_RECIPROCALTYPECODEID As System.Nullable(Of Guid)

    'SPOUSE_KEYNAME
    Private _SPOUSE_KEYNAME As String

    'SPOUSE_FIRSTNAME
    Private _SPOUSE_FIRSTNAME As String

    'SPOUSE_MIDDLENAME
    Private _SPOUSE_MIDDLENAME As String

    'SPOUSE_MAIDENNAME
    Private _SPOUSE_MAIDENNAME As String

    'SPOUSE_NICKNAME
    Private _SPOUSE_NICKNAME As String

    'SPOUSE_TITLECODEID
    Private _SPOUSE_TITLECODEID As System.Nullable(Of Guid)

    'SPOUSE_SUFFIXCODEID
    Private _SPOUSE_SUFFIXCODEID As System.Nullable(Of Guid)

    'SPOUSE_GENDERCODE
    Private _SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES = SPOUSE_GENDERCODEVALUES.Unknown

    'SPOUSE_BIRTHDATE
    Private _SPOUSE_BIRTHDATE As Global.Eltelix.DorveTec.FuzzyDate = "00000000"

    'SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
    Private _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of Guid)

    'SPOUSE_EMAILADDRESS_EMAILADDRESS
    Private _SPOUSE_EMAILADDRESS_EMAILADDRESS As String

    'SPOUSE_COPY_ADDRESS
    Private _SPOUSE_COPY_ADDRESS As System.Nullable(Of Boolean) = True

    'SPOUSE_COPY_PHONENUMBER
    Private _SPOUSE_COPY_PHONENUMBER As System.Nullable(Of Boolean) = True

    'SPOUSE_COPY_EMAILADDRESS
    Private _SPOUSE_COPY_EMAILADDRESS As System.Nullable(Of Boolean) = True

    'PRIMARYBUSINESSID
    Private _PRIMARYBUSINESSID As System.Nullable(Of Guid)

    'PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
    Private _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As System.Nullable(Of Guid)

    'PRIMARYBUSINESS_RECIPROCALTYPECODEID
    Private _PRIMARYBUSINESS_RECIPROCALTYPECODEID As System.Nullable(Of Guid)

    'PRIMARYBUSINESS_KEYNAME
    Private _PRIMARYBUSINESS_KEYNAME As String

    'PRIMARYBUSINESS_PHONE_PHONETYPECODEID
    Private _PRIMARYBUSINESS_PHONE_PHONETYPECODEID As System.Nullable(Of Guid)

    'PRIMARYBUSINESS_PHONE_NUMBER
    Private _PRIMARYBUSINESS_PHONE_NUMBER As String

    'PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
    Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of Guid)

    'PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
    Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As String

    'PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
    Private _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of Guid)

    'PRIMARYBUSINESS_ADDRESS_COUNTRYID
    Private _PRIMARYBUSINESS_ADDRESS_COUNTRYID As System.Nullable(Of Guid)

    'PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
    Private _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As String

    'PRIMARYBUSINESS_ADDRESS_CITY
    Private _PRIMARYBUSINESS_ADDRESS_CITY As String

    'PRIMARYBUSINESS_ADDRESS_STATEID
    Private _PRIMARYBUSINESS_ADDRESS_STATEID As System.Nullable(Of Guid)

    'PRIMARYBUSINESS_ADDRESS_POSTCODE
    Private _PRIMARYBUSINESS_ADDRESS_POSTCODE As String

    'PRIMARYBUSINESS_ADDRESS_CART
    Private _PRIMARYBUSINESS_ADDRESS_CART As String

    'PRIMARYBUSINESS_ADDRESS_DPC
    Private _PRIMARYBUSINESS_ADDRESS_DPC As String

    'PRIMARYBUSINESS_ADDRESS_LOT
    Private _PRIMARYBUSINESS_ADDRESS_LOT As String

    'PRIMARYBUSINESS_ADDRESS_DONOTMAIL
    Private _PRIMARYBUSINESS_ADDRESS_DONOTMAIL As System.Nullable(Of Boolean) = False

    'PRIMARYBUSINESS_INDUSTRYCODEID
    Private _PRIMARYBUSINESS_INDUSTRYCODEID As System.Nullable(Of Guid)

    'PRIMARYBUSINESS_NUMEMPLOYEES
    Private _PRIMARYBUSINESS_NUMEMPLOYEES As System.Nullable(Of Integer) = 0

    'PRIMARYBUSINESS_NUMSUBSIDIARIES
    Private _PRIMARYBUSINESS_NUMSUBSIDIARIES As System.Nullable(Of Integer) = 0

    'PRIMARYBUSINESS_WEBADDRESS
    Private _PRIMARYBUSINESS_WEBADDRESS As String

    'PRIMARYBUSINESS_PARENTCORPID
    Private _PRIMARYBUSINESS_PARENTCORPID As System.Nullable(Of Guid)

    'CONSTITUENCY
    Public CONSTITUENCY As ConstituentBatchRowAddFormData.CONSTITUENCY_DATAITEM()

    'INTEREST
    Public INTEREST As ConstituentBatchRowAddFormData.INTEREST_DATAITEM()

    'EDUCATIONALMAJOR
    Public EDUCATIONALMAJOR As ConstituentBatchRowAddFormData.EDUCATIONALMAJOR_DATAITEM()

    'EDUCATIONALMINOR
    Public EDUCATIONALMINOR As ConstituentBatchRowAddFormData.EDUCATIONALMINOR_DATAITEM()

    'CONSTIT_SECURITY_ATTRIBUTEID
    Private _CONSTIT_SECURITY_ATTRIBUTEID As System.Nullable(Of Guid)

    'GROUPTYPEID
    Private _GROUPTYPEID As System.Nullable(Of Guid)

    'GROUPSTARTDATE
    Private _GROUPSTARTDATE As System.Nullable(Of Date)

    'GROUPDESCRIPTION
    Private _GROUPDESCRIPTION As String

    'GROUPMEMBERS
    Public GROUPMEMBERS As ConstituentBatchRowAddFormData.GROUPMEMBERS_DATAITEM()

    'EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
    Private _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As System.Nullable(Of Guid)

    'EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
    Private _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As System.Nullable(Of Guid)

    'EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
    Private _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As System.Nullable(Of Guid)

    'EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
    Private _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As System.Nullable(Of Guid)

    'EDUCATIONALHISTORY_PREFERREDCLASSYEAR
    Private _EDUCATIONALHISTORY_PREFERREDCLASSYEAR As System.Nullable(Of Integer) = "0"

    'EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
    Private _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As System.Nullable(Of Guid)

    'EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE
    Private _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As Global.Eltelix.DorveTec.FuzzyDate = "00000000"

    'EDUCATIONALHISTORY_COMMENT
    Private _EDUCATIONALHISTORY_COMMENT As String

    'AFFILIATEDADDITIONALINFORMATION
    Public AFFILIATEDADDITIONALINFORMATION As ConstituentBatchRowAddFormData.AFFILIATEDADDITIONALINFORMATION_DATAITEM()

    'UNAFFILIATEDADDITIONALINFORMATION
    Public UNAFFILIATEDADDITIONALINFORMATION As ConstituentBatchRowAddFormData.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()

    'EDUCATIONALINVOLVEMENT
    Public EDUCATIONALINVOLVEMENT As ConstituentBatchRowAddFormData.EDUCATIONALINVOLVEMENT_DATAITEM()

    'EDUCATIONALHISTORY_DATEGRADUATED
    Private _EDUCATIONALHISTORY_DATEGRADUATED As Global.Eltelix.DorveTec.FuzzyDate = "00000000"

    'EDUCATIONALHISTORY_DATELEFT
    Private _EDUCATIONALHISTORY_DATELEFT As Global.Eltelix.DorveTec.FuzzyDate = "00000000"

    'EDUCATIONALHISTORY_LEVELCODEID
    Private _EDUCATIONALHISTORY_LEVELCODEID As System.Nullable(Of Guid)

    'EDUCATIONALHISTORY_REASONCODEID
    Private _EDUCATIONALHISTORY_REASONCODEID As System.Nullable(Of Guid)

    'ADDRESS_DONOTMAILREASONCODEID
    Private _ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of Guid)

    'PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
    Private _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of Guid)

    'ALTERNATELOOKUPIDS
    Public ALTERNATELOOKUPIDS As ConstituentBatchRowAddFormData.ALTERNATELOOKUPIDS_DATAITEM()


    ''' <exclude />
    Public Sub New()
        ' The parameterless constructor leaves every property at its field initializer, so a new
        ' row is an Individual (ISORGANIZATION 0) with GENDERCODE Unknown, the three SPOUSE_COPY
        ' flags True, the employee and subsidiary counts 0, and no GUID references set.
        MyBase.New
    End Sub'New

    ''' <summary>
    ''' Builds the row from a form-load reply. The request argument is accepted but not read, so
    ''' only the reply's DataFormItem supplies values.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
        ' In VB, instance field initializers run right after this base call, so the defaults are
        ' already in place before SetValues lays stored values over them.
        MyBase.New
        ' The reply test guards the member access on reply itself. A Nothing DataFormItem would
        ' also be ignored by the guard at the top of SetValues, so the row keeps its defaults in
        ' either case instead of throwing.
        If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
            'Reading all the values
            SetValues(reply.DataFormItem)
        End If

    End Sub'New

    ''' <exclude />
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' Field initializers run after this call, so values read from dfi override the defaults
        ' rather than the other way round.
        MyBase.New
        ' SetValues returns at once for Nothing, so passing Nothing gives a default row instead of
        ' an exception.
        SetValues(dfi)
    End Sub'New

    ''' <exclude />
    Public Sub New(ByVal dataFormItemXml As String)
        ' As in the other constructors, the defaults are set up first and the parsed XML is
        ' applied over them.
        MyBase.New
        ' The text goes to the SetValuesFromDataFormItem overload that takes a string, which is
        ' not the DataFormItem override further down; parsing the XML happens in that overload.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub'New

    ''' <summary>
    ''' ISORGANIZATION
    ''' </summary>
    Public Property [ISORGANIZATION] As ISORGANIZATIONVALUES
        Get
            ' The backing field has no initializer, so a new row reads as Individual (0) until a
            ' stored ISORGANIZATION byte replaces it. For example, a stored 1 reads back as
            ' Organization and a stored 3 as Constituent_Group.
            Return _ISORGANIZATION
        End Get
        Set(value As ISORGANIZATIONVALUES)
            ' No range check is made here. Any value, including one outside the four named
            ' members, is kept and later written unchanged by BuildDataFormItemForSave.
            _ISORGANIZATION = value
        End Set
    End Property'ISORGANIZATION

    ''' <summary>
    ''' KEYNAME
    ''' </summary>
    Public Property [KEYNAME] As String
        Get
            ' Starts as Nothing. SetValues overwrites it only when a KEYNAME value is actually
            ' read, and a Nothing value is handed to SetValueIfNotNull as Nothing when saving.
            Return _KEYNAME
        End Get
        Set(value As String)
            ' Any string is accepted as given; this class does no trimming, length check or
            ' special handling of empty text.
            _KEYNAME = value
        End Set
    End Property'KEYNAME

    ''' <summary>
    ''' FIRSTNAME
    ''' </summary>
    Public Property [FIRSTNAME] As String
        Get
            ' Loaded and saved under the key FIRSTNAME. The key text in SetValues and in
            ' BuildDataFormItemForSave must match for the value to survive a round trip.
            Return _FIRSTNAME
        End Get
        Set(value As String)
            _FIRSTNAME = value
        End Set
    End Property'FIRSTNAME

    ''' <summary>
    ''' MIDDLENAME
    ''' </summary>
    Public Property [MIDDLENAME] As String
        Get
            ' Same handling as the other name parts: unset means Nothing, and a load without
            ' MIDDLENAME keeps whatever was there before.
            Return _MIDDLENAME
        End Get
        Set(value As String)
            _MIDDLENAME = value
        End Set
    End Property'MIDDLENAME

    ''' <summary>
    ''' MAIDENNAME
    ''' </summary>
    Public Property [MAIDENNAME] As String
        Get
            ' Independent of SPOUSE_MAIDENNAME; the two use different keys and this class never
            ' copies one into the other.
            Return _MAIDENNAME
        End Get
        Set(value As String)
            _MAIDENNAME = value
        End Set
    End Property'MAIDENNAME

    ''' <summary>
    ''' NICKNAME
    ''' </summary>
    Public Property [NICKNAME] As String
        Get
            ' Plain text with no conversion when loading or saving.
            Return _NICKNAME
        End Get
        Set(value As String)
            _NICKNAME = value
        End Set
    End Property'NICKNAME

    ''' <summary>
    ''' TITLECODEID
    ''' </summary>
    Public Property [TITLECODEID] As System.Nullable(Of Guid)
        Get
            ' Has no value on a new row. A successful TITLECODEID read always gives it one,
            ' because the Guid passes through the non-nullable guidValue local first.
            Return _TITLECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            ' Assigning Nothing clears it, and the save then boxes it to Nothing for TITLECODEID.
            _TITLECODEID = value
        End Set
    End Property'TITLECODEID

    ''' <summary>
    ''' SUFFIXCODEID
    ''' </summary>
    Public Property [SUFFIXCODEID] As System.Nullable(Of Guid)
        Get
            ' Handled like TITLECODEID under its own key; the two code references are not checked
            ' against each other.
            Return _SUFFIXCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _SUFFIXCODEID = value
        End Set
    End Property'SUFFIXCODEID

    ''' <summary>
    ''' BIRTHDATE
    ''' </summary>
    Public Property [BIRTHDATE] As Global.Eltelix.DorveTec.FuzzyDate
        Get
            ' The backing field is initialized from a string literal through FuzzyDate's own
            ' conversion. It is therefore set even on a new row and is always passed through
            ' ToStorageString when saving.
            Return _BIRTHDATE
        End Get
        Set(value As Global.Eltelix.DorveTec.FuzzyDate)
            ' When loading, it receives either the result of DataListStringValueToFuzzyDate for
            ' text or a direct cast for any other non-null value.
            _BIRTHDATE = value
        End Set
    End Property'BIRTHDATE

    ''' <summary>
    ''' GENDERCODE
    ''' </summary>
    Public Property [GENDERCODE] As GENDERCODEVALUES
        Get
            ' Defaults to Unknown (0). Stored bytes 1 and 2 load as Male and Female.
            Return _GENDERCODE
        End Get
        Set(value As GENDERCODEVALUES)
            ' Any Integer cast to GENDERCODEVALUES is kept without checking that it is a named
            ' member.
            _GENDERCODE = value
        End Set
    End Property'GENDERCODE

    ''' <summary>
    ''' WEBADDRESS
    ''' </summary>
    Public Property [WEBADDRESS] As String
        Get
            ' The stored text is taken as is; no URL format is checked here.
            Return _WEBADDRESS
        End Get
        Set(value As String)
            _WEBADDRESS = value
        End Set
    End Property'WEBADDRESS

    ''' <summary>
    ''' INDUSTRYCODEID
    ''' </summary>
    Public Property [INDUSTRYCODEID] As System.Nullable(Of Guid)
        Get
            ' A nullable code reference loaded through guidValue. It is separate from
            ' PRIMARYBUSINESS_INDUSTRYCODEID, which belongs to the related business fields.
            Return _INDUSTRYCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _INDUSTRYCODEID = value
        End Set
    End Property'INDUSTRYCODEID

    ''' <summary>
    ''' PARENTCORPID
    ''' </summary>
    Public Property [PARENTCORPID] As System.Nullable(Of Guid)
        Get
            ' Nullable Guid, empty on a new row. Nothing in this class requires it to be set, or
            ' left empty, for any ISORGANIZATION value.
            Return _PARENTCORPID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PARENTCORPID = value
        End Set
    End Property'PARENTCORPID

    ''' <summary>
    ''' NUMEMPLOYEES
    ''' </summary>
    Public Property [NUMEMPLOYEES] As System.Nullable(Of Integer)
        Get
            ' Starts at 0 and has a value, so a row that never touches it still saves NUMEMPLOYEES
            ' as 0. Only assigning Nothing makes the save receive Nothing instead.
            Return _NUMEMPLOYEES
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Negative numbers are accepted; this class enforces no range.
            _NUMEMPLOYEES = value
        End Set
    End Property'NUMEMPLOYEES

    ''' <summary>
    ''' NUMSUBSIDIARIES
    ''' </summary>
    Public Property [NUMSUBSIDIARIES] As System.Nullable(Of Integer)
        Get
            ' Same default and loading paths as NUMEMPLOYEES: 0 at first, text parsed by
            ' DataListStringValueToInt, any other value cast to Integer?.
            Return _NUMSUBSIDIARIES
        End Get
        Set(value As System.Nullable(Of Integer))
            _NUMSUBSIDIARIES = value
        End Set
    End Property'NUMSUBSIDIARIES

    ''' <summary>
    ''' ADDRESS_ADDRESSTYPECODEID
    ''' </summary>
    Public Property [ADDRESS_ADDRESSTYPECODEID] As System.Nullable(Of Guid)
        Get
            ' First of the ADDRESS_ properties, which describe a single address as flat fields
            ' rather than as a nested item array like PHONES.
            Return _ADDRESS_ADDRESSTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _ADDRESS_ADDRESSTYPECODEID = value
        End Set
    End Property'ADDRESS_ADDRESSTYPECODEID

    ''' <summary>
    ''' ADDRESS_COUNTRYID
    ''' </summary>
    Public Property [ADDRESS_COUNTRYID] As System.Nullable(Of Guid)
        Get
            ' Nullable Guid. No link to ADDRESS_STATEID is enforced here, so either can be set
            ' without the other.
            Return _ADDRESS_COUNTRYID
        End Get
        Set(value As System.Nullable(Of Guid))
            _ADDRESS_COUNTRYID = value
        End Set
    End Property'ADDRESS_COUNTRYID

    ''' <summary>
    ''' ADDRESS_ADDRESSBLOCK
    ''' </summary>
    Public Property [ADDRESS_ADDRESSBLOCK] As String
        Get
            ' Free text stored unchanged in both directions.
            Return _ADDRESS_ADDRESSBLOCK
        End Get
        Set(value As String)
            _ADDRESS_ADDRESSBLOCK = value
        End Set
    End Property'ADDRESS_ADDRESSBLOCK

    ''' <summary>
    ''' ADDRESS_CITY
    ''' </summary>
    Public Property [ADDRESS_CITY] As String
        Get
            ' Loaded with the typed string helper; a failed read keeps the earlier city text.
            Return _ADDRESS_CITY
        End Get
        Set(value As String)
            _ADDRESS_CITY = value
        End Set
    End Property'ADDRESS_CITY

    ''' <summary>
    ''' ADDRESS_STATEID
    ''' </summary>
    Public Property [ADDRESS_STATEID] As System.Nullable(Of Guid)
        Get
            ' Nullable Guid read through guidValue, like the other code references.
            Return _ADDRESS_STATEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _ADDRESS_STATEID = value
        End Set
    End Property'ADDRESS_STATEID

    ''' <summary>
    ''' ADDRESS_POSTCODE
    ''' </summary>
    Public Property [ADDRESS_POSTCODE] As String
        Get
            ' Kept as text, so leading zeros and letters survive; no postal format is applied in
            ' this class.
            Return _ADDRESS_POSTCODE
        End Get
        Set(value As String)
            _ADDRESS_POSTCODE = value
        End Set
    End Property'ADDRESS_POSTCODE

    ''' <summary>
    ''' ADDRESS_DONOTMAIL
    ''' </summary>
    Public Property [ADDRESS_DONOTMAIL] As System.Nullable(Of Boolean)
        Get
            ' Initialized to False with a value, so a new row saves an explicit False.
            ' ADDRESS_DONOTMAILREASONCODEID is a separate property and is not cleared when this is
            ' False.
            Return _ADDRESS_DONOTMAIL
        End Get
        Set(value As System.Nullable(Of Boolean))
            _ADDRESS_DONOTMAIL = value
        End Set
    End Property'ADDRESS_DONOTMAIL

    ''' <summary>
    ''' ADDRESS_COUNTYCODEID
    ''' </summary>
    Public Property [ADDRESS_COUNTYCODEID] As System.Nullable(Of Guid)
        Get
            ' Code reference set only by a successful ADDRESS_COUNTYCODEID read or by a caller.
            Return _ADDRESS_COUNTYCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _ADDRESS_COUNTYCODEID = value
        End Set
    End Property'ADDRESS_COUNTYCODEID

    ''' <summary>
    ''' ADDRESS_OMITFROMVALIDATION
    ''' </summary>
    Public Property [ADDRESS_OMITFROMVALIDATION] As System.Nullable(Of Boolean)
        Get
            ' Defaults to False like ADDRESS_DONOTMAIL. It is loaded through boolValue, which is
            ' reset to False just before the read.
            Return _ADDRESS_OMITFROMVALIDATION
        End Get
        Set(value As System.Nullable(Of Boolean))
            _ADDRESS_OMITFROMVALIDATION = value
        End Set
    End Property'ADDRESS_OMITFROMVALIDATION

    ''' <summary>
    ''' ADDRESS_CONGRESSIONALDISTRICTCODEID
    ''' </summary>
    Public Property [ADDRESS_CONGRESSIONALDISTRICTCODEID] As System.Nullable(Of Guid)
        Get
            ' One of four district and precinct references that are loaded and saved
            ' independently; none is worked out from the address text in this class.
            Return _ADDRESS_CONGRESSIONALDISTRICTCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _ADDRESS_CONGRESSIONALDISTRICTCODEID = value
        End Set
    End Property'ADDRESS_CONGRESSIONALDISTRICTCODEID

    ''' <summary>
    ''' ADDRESS_STATEHOUSEDISTRICTCODEID
    ''' </summary>
    Public Property [ADDRESS_STATEHOUSEDISTRICTCODEID] As System.Nullable(Of Guid)
        Get
            ' Handled like the congressional district reference under its own key.
            Return _ADDRESS_STATEHOUSEDISTRICTCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _ADDRESS_STATEHOUSEDISTRICTCODEID = value
        End Set
    End Property'ADDRESS_STATEHOUSEDISTRICTCODEID

    ''' <summary>
    ''' ADDRESS_STATESENATEDISTRICTCODEID
    ''' </summary>
    Public Property [ADDRESS_STATESENATEDISTRICTCODEID] As System.Nullable(Of Guid)
        Get
            ' Handled like the congressional district reference under its own key.
            Return _ADDRESS_STATESENATEDISTRICTCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _ADDRESS_STATESENATEDISTRICTCODEID = value
        End Set
    End Property'ADDRESS_STATESENATEDISTRICTCODEID

    ''' <summary>
    ''' ADDRESS_LOCALPRECINCTCODEID
    ''' </summary>
    Public Property [ADDRESS_LOCALPRECINCTCODEID] As System.Nullable(Of Guid)
        Get
            ' Last of the four district and precinct references; it has no default.
            Return _ADDRESS_LOCALPRECINCTCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _ADDRESS_LOCALPRECINCTCODEID = value
        End Set
    End Property'ADDRESS_LOCALPRECINCTCODEID

    ''' <summary>
    ''' ADDRESS_INFOSOURCECODEID
    ''' </summary>
    Public Property [ADDRESS_INFOSOURCECODEID] As System.Nullable(Of Guid)
        Get
            ' Code reference loaded and saved like the other ADDRESS_ GUIDs.
            Return _ADDRESS_INFOSOURCECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _ADDRESS_INFOSOURCECODEID = value
        End Set
    End Property'ADDRESS_INFOSOURCECODEID

    ''' <summary>
    ''' ADDRESS_REGIONCODEID
    ''' </summary>
    Public Property [ADDRESS_REGIONCODEID] As System.Nullable(Of Guid)
        Get
            ' Code reference loaded and saved like the other ADDRESS_ GUIDs.
            Return _ADDRESS_REGIONCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _ADDRESS_REGIONCODEID = value
        End Set
    End Property'ADDRESS_REGIONCODEID

    ''' <summary>
    ''' ADDRESS_VALIDATIONMESSAGE
    ''' </summary>
    Public Property [ADDRESS_VALIDATIONMESSAGE] As String
        Get
            ' Text carried unchanged through loading and saving; nothing in this class produces
            ' it.
            Return _ADDRESS_VALIDATIONMESSAGE
        End Get
        Set(value As String)
            _ADDRESS_VALIDATIONMESSAGE = value
        End Set
    End Property'ADDRESS_VALIDATIONMESSAGE

    ''' <summary>
    ''' ADDRESS_LASTVALIDATIONATTEMPTDATE
    ''' </summary>
    Public Property [ADDRESS_LASTVALIDATIONATTEMPTDATE] As System.Nullable(Of Date)
        Get
            ' Loaded directly into the Date? local with no string parsing in this class, unlike
            ' the FuzzyDate and MonthDay fields.
            Return _ADDRESS_LASTVALIDATIONATTEMPTDATE
        End Get
        Set(value As System.Nullable(Of Date))
            _ADDRESS_LASTVALIDATIONATTEMPTDATE = value
        End Set
    End Property'ADDRESS_LASTVALIDATIONATTEMPTDATE

    ''' <summary>
    ''' ADDRESS_CERTIFICATIONDATA
    ''' </summary>
    Public Property [ADDRESS_CERTIFICATIONDATA] As System.Nullable(Of Integer)
        Get
            ' Integer starting at 0. Loading accepts text through DataListStringValueToInt or a
            ' boxed number through CType.
            Return _ADDRESS_CERTIFICATIONDATA
        End Get
        Set(value As System.Nullable(Of Integer))
            _ADDRESS_CERTIFICATIONDATA = value
        End Set
    End Property'ADDRESS_CERTIFICATIONDATA

    ''' <summary>
    ''' EMAILADDRESS_EMAILADDRESSTYPECODEID
    ''' </summary>
    Public Property [EMAILADDRESS_EMAILADDRESSTYPECODEID] As System.Nullable(Of Guid)
        Get
            ' Type code for the row's single email address below.
            Return _EMAILADDRESS_EMAILADDRESSTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _EMAILADDRESS_EMAILADDRESSTYPECODEID = value
        End Set
    End Property'EMAILADDRESS_EMAILADDRESSTYPECODEID

    ''' <summary>
    ''' EMAILADDRESS_EMAILADDRESS
    ''' </summary>
    Public Property [EMAILADDRESS_EMAILADDRESS] As String
        Get
            ' Text with no address format check here. It is separate from the spouse and business
            ' email properties.
            Return _EMAILADDRESS_EMAILADDRESS
        End Get
        Set(value As String)
            _EMAILADDRESS_EMAILADDRESS = value
        End Set
    End Property'EMAILADDRESS_EMAILADDRESS

    ''' <summary>
    ''' CUSTOMIDENTIFIER
    ''' </summary>
    Public Property [CUSTOMIDENTIFIER] As String
        Get
            ' Plain text with no default, so a new row saves it as Nothing.
            Return _CUSTOMIDENTIFIER
        End Get
        Set(value As String)
            _CUSTOMIDENTIFIER = value
        End Set
    End Property'CUSTOMIDENTIFIER

    ''' <summary>
    ''' SEQUENCE
    ''' </summary>
    Public Property [SEQUENCE] As System.Nullable(Of Integer)
        Get
            ' No initializer, so unlike NUMEMPLOYEES it boxes to Nothing when saving until a value
            ' is loaded or set.
            Return _SEQUENCE
        End Get
        Set(value As System.Nullable(Of Integer))
            _SEQUENCE = value
        End Set
    End Property'SEQUENCE

    ''' <summary>
    ''' ADDRESS_CART
    ''' </summary>
    Public Property [ADDRESS_CART] As String
        Get
            ' Plain text under ADDRESS_CART; it is not parsed in this class.
            Return _ADDRESS_CART
        End Get
        Set(value As String)
            _ADDRESS_CART = value
        End Set
    End Property'ADDRESS_CART

    ''' <summary>
    ''' ADDRESS_DPC
    ''' </summary>
    Public Property [ADDRESS_DPC] As String
        Get
            ' Plain text under ADDRESS_DPC; it is not parsed in this class.
            Return _ADDRESS_DPC
        End Get
        Set(value As String)
            _ADDRESS_DPC = value
        End Set
    End Property'ADDRESS_DPC

    ''' <summary>
    ''' ADDRESS_LOT
    ''' </summary>
    Public Property [ADDRESS_LOT] As String
        Get
            ' Plain text under ADDRESS_LOT; it is not parsed in this class.
            Return _ADDRESS_LOT
        End Get
        Set(value As String)
            _ADDRESS_LOT = value
        End Set
    End Property'ADDRESS_LOT

    ''' <summary>
    ''' ADDRESS_STARTDATE
    ''' </summary>
    Public Property [ADDRESS_STARTDATE] As Global.Eltelix.DorveTec.MonthDay
        Get
            ' A MonthDay, not a FuzzyDate. It is initialized from a four-character literal, parsed
            ' with DataListStringValueToMonthDay when loaded as text, and written with
            ' ToStorageString.
            Return _ADDRESS_STARTDATE
        End Get
        Set(value As Global.Eltelix.DorveTec.MonthDay)
            _ADDRESS_STARTDATE = value
        End Set
    End Property'ADDRESS_STARTDATE

    ''' <summary>
    ''' ADDRESS_ENDDATE
    ''' </summary>
    Public Property [ADDRESS_ENDDATE] As Global.Eltelix.DorveTec.MonthDay
        Get
            ' Paired with ADDRESS_STARTDATE but not compared with it, so either can be set alone
            ' or out of order.
            Return _ADDRESS_ENDDATE
        End Get
        Set(value As Global.Eltelix.DorveTec.MonthDay)
            _ADDRESS_ENDDATE = value
        End Set
    End Property'ADDRESS_ENDDATE

    ''' <summary>
    ''' PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
    ''' </summary>
    Public Property [PRIMARYADDRESSEE_NAMEFORMATTYPECODEID] As System.Nullable(Of Guid)
        Get
            ' Name-format type code for the primary addressee, kept next to the format function
            ' reference below.
            Return _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = value
        End Set
    End Property'PRIMARYADDRESSEE_NAMEFORMATTYPECODEID

    ''' <summary>
    ''' PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
    ''' </summary>
    Public Property [PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID] As System.Nullable(Of Guid)
        Get
            ' Loaded and saved independently of the matching type code; the class does not require
            ' both.
            Return _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = value
        End Set
    End Property'PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID

    ''' <summary>
    ''' PRIMARYSALUTATION_NAMEFORMATTYPECODEID
    ''' </summary>
    Public Property [PRIMARYSALUTATION_NAMEFORMATTYPECODEID] As System.Nullable(Of Guid)
        Get
            ' Salutation counterpart of the addressee type code, under its own key.
            Return _PRIMARYSALUTATION_NAMEFORMATTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYSALUTATION_NAMEFORMATTYPECODEID = value
        End Set
    End Property'PRIMARYSALUTATION_NAMEFORMATTYPECODEID

    ''' <summary>
    ''' PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
    ''' </summary>
    Public Property [PRIMARYSALUTATION_NAMEFORMATFUNCTIONID] As System.Nullable(Of Guid)
        Get
            ' Salutation format function reference; it has no default.
            Return _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = value
        End Set
    End Property'PRIMARYSALUTATION_NAMEFORMATFUNCTIONID

    ''' <summary>
    ''' ISDECEASED
    ''' </summary>
    Public Property [ISDECEASED] As System.Nullable(Of Boolean)
        Get
            ' Defaults to False with a value. DECEASEDDATE is kept separately and is neither
            ' cleared nor required by this flag here.
            Return _ISDECEASED
        End Get
        Set(value As System.Nullable(Of Boolean))
            _ISDECEASED = value
        End Set
    End Property'ISDECEASED

    ''' <summary>
    ''' DECEASEDDATE
    ''' </summary>
    Public Property [DECEASEDDATE] As Global.Eltelix.DorveTec.FuzzyDate
        Get
            ' FuzzyDate with a literal initializer, so it always has something to pass to
            ' ToStorageString when saving.
            Return _DECEASEDDATE
        End Get
        Set(value As Global.Eltelix.DorveTec.FuzzyDate)
            _DECEASEDDATE = value
        End Set
    End Property'DECEASEDDATE

    ''' <summary>
    ''' EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID] As System.Nullable(Of Guid)
        Get
            ' Begins the flat EDUCATIONALHISTORY_ properties, which describe one education record
            ' on the row.
            Return _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
        End Get
        Set(value As System.Nullable(Of Guid))
            _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = value
        End Set
    End Property'EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID

    ''' <summary>
    ''' EDUCATIONALHISTORY_ISPRIMARYRECORD
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_ISPRIMARYRECORD] As System.Nullable(Of Boolean)
        Get
            ' Defaults to False with a value, so a new row saves it explicitly.
            Return _EDUCATIONALHISTORY_ISPRIMARYRECORD
        End Get
        Set(value As System.Nullable(Of Boolean))
            _EDUCATIONALHISTORY_ISPRIMARYRECORD = value
        End Set
    End Property'EDUCATIONALHISTORY_ISPRIMARYRECORD

    ''' <summary>
    ''' EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID] As System.Nullable(Of Guid)
        Get
            ' Code reference loaded through guidValue.
            Return _EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID = value
        End Set
    End Property'EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID

    ''' <summary>
    ''' EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID] As System.Nullable(Of Guid)
        Get
            ' Code reference loaded through guidValue; it is independent of
            ' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.
            Return _EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID = value
        End Set
    End Property'EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID

    ''' <summary>
    ''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE] As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
        Get
            ' Stored bytes 0 to 3 map to Unknown, Currently_Attending, Incomplete and Graduated;
            ' the default is Unknown.
            Return _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
        End Get
        Set(value As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
            ' The cast target is unchecked, so an integer with no named member is still stored and
            ' saved.
            _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = value
        End Set
    End Property'EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE

    ''' <summary>
    ''' EDUCATIONALHISTORY_CLASSOF
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_CLASSOF] As System.Nullable(Of Integer)
        Get
            ' The backing field is initialized from the string "0", which VB converts to the
            ' integer 0 under Option Strict Off. The late-bound value.Items calls in SetValues
            ' also need that setting.
            Return _EDUCATIONALHISTORY_CLASSOF
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Any integer is accepted; no year range is enforced.
            _EDUCATIONALHISTORY_CLASSOF = value
        End Set
    End Property'EDUCATIONALHISTORY_CLASSOF

    ''' <summary>
    ''' EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID] As System.Nullable(Of Guid)
        Get
            ' Degree code reference loaded through guidValue.
            Return _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = value
        End Set
    End Property'EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID

    ''' <summary>
    ''' EDUCATIONALHISTORY_GPA
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_GPA] As Decimal
        Get
            ' A plain Decimal, not nullable. It starts at 0 and cannot be empty, so every save
            ' sends a GPA, which is 0 when none was loaded or set.
            Return _EDUCATIONALHISTORY_GPA
        End Get
        Set(value As Decimal)
            ' Any Decimal is accepted; no scale or range is applied.
            _EDUCATIONALHISTORY_GPA = value
        End Set
    End Property'EDUCATIONALHISTORY_GPA

    ''' <summary>
    ''' EDUCATIONALHISTORY_STARTDATE
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_STARTDATE] As Global.Eltelix.DorveTec.FuzzyDate
        Get
            ' FuzzyDate with a literal initializer; text is loaded through
            ' DataListStringValueToFuzzyDate.
            Return _EDUCATIONALHISTORY_STARTDATE
        End Get
        Set(value As Global.Eltelix.DorveTec.FuzzyDate)
            _EDUCATIONALHISTORY_STARTDATE = value
        End Set
    End Property'EDUCATIONALHISTORY_STARTDATE

    ''' <summary>
    ''' EDUCATIONALHISTORY_ENDDATE
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_ENDDATE] As Global.Eltelix.DorveTec.FuzzyDate
        Get
            ' Not compared with EDUCATIONALHISTORY_STARTDATE here, so an end before a start is
            ' kept as given.
            Return _EDUCATIONALHISTORY_ENDDATE
        End Get
        Set(value As Global.Eltelix.DorveTec.FuzzyDate)
            _EDUCATIONALHISTORY_ENDDATE = value
        End Set
    End Property'EDUCATIONALHISTORY_ENDDATE

    ''' <summary>
    ''' EDUCATIONALHISTORY_KNOWNNAME
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_KNOWNNAME] As String
        Get
            ' Plain text with no default.
            Return _EDUCATIONALHISTORY_KNOWNNAME
        End Get
        Set(value As String)
            _EDUCATIONALHISTORY_KNOWNNAME = value
        End Set
    End Property'EDUCATIONALHISTORY_KNOWNNAME

    ''' <summary>
    ''' EDUCATIONALHISTORY_FRATERNITY
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_FRATERNITY] As String
        Get
            ' Plain text with no default.
            Return _EDUCATIONALHISTORY_FRATERNITY
        End Get
        Set(value As String)
            _EDUCATIONALHISTORY_FRATERNITY = value
        End Set
    End Property'EDUCATIONALHISTORY_FRATERNITY

    ''' <summary>
    ''' SPOUSEID
    ''' </summary>
    Public Property [SPOUSEID] As System.Nullable(Of Guid)
        Get
            ' Begins the SPOUSE_ properties. SPOUSEID and the SPOUSE_ name fields are loaded and
            ' saved side by side without this class choosing between them.
            Return _SPOUSEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _SPOUSEID = value
        End Set
    End Property'SPOUSEID

    ''' <summary>
    ''' SPOUSE_RELATIONSHIPTYPECODEID
    ''' </summary>
    Public Property [SPOUSE_RELATIONSHIPTYPECODEID] As System.Nullable(Of Guid)
        Get
            ' Relationship type from the row's constituent to the spouse; the reciprocal type
            ' below is stored separately and is not worked out from it.
            Return _SPOUSE_RELATIONSHIPTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _SPOUSE_RELATIONSHIPTYPECODEID = value
        End Set
    End Property'SPOUSE_RELATIONSHIPTYPECODEID

    ''' <summary>
    ''' SPOUSE_RECIPROCALTYPECODEID
    ''' </summary>
    Public Property [SPOUSE_RECIPROCALTYPECODEID] As System.Nullable(Of Guid)
        Get
            ' Stored independently; setting one relationship code does not fill the other.
            Return _SPOUSE_RECIPROCALTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _SPOUSE_RECIPROCALTYPECODEID = value
        End Set
    End Property'SPOUSE_RECIPROCALTYPECODEID

    ''' <summary>
    ''' SPOUSE_KEYNAME
    ''' </summary>
    Public Property [SPOUSE_KEYNAME] As String
        Get
            ' Spouse name parts mirror the row's own name properties but use distinct keys.
            Return _SPOUSE_KEYNAME
        End Get
        Set(value As String)
            _SPOUSE_KEYNAME = value
        End Set
    End Property'SPOUSE_KEYNAME

    ''' <summary>
    ''' SPOUSE_FIRSTNAME
    ''' </summary>
    Public Property [SPOUSE_FIRSTNAME] As String
        Get
            ' Spouse first name, with no default.
            Return _SPOUSE_FIRSTNAME
        End Get
        Set(value As String)
            _SPOUSE_FIRSTNAME = value
        End Set
    End Property'SPOUSE_FIRSTNAME

    ''' <summary>
    ''' SPOUSE_MIDDLENAME
    ''' </summary>
    Public Property [SPOUSE_MIDDLENAME] As String
        Get
            ' Spouse middle name, with no default.
            Return _SPOUSE_MIDDLENAME
        End Get
        Set(value As String)
            _SPOUSE_MIDDLENAME = value
        End Set
    End Property'SPOUSE_MIDDLENAME

    ''' <summary>
    ''' SPOUSE_MAIDENNAME
    ''' </summary>
    Public Property [SPOUSE_MAIDENNAME] As String
        Get
            ' Spouse maiden name, with no default.
            Return _SPOUSE_MAIDENNAME
        End Get
        Set(value As String)
            _SPOUSE_MAIDENNAME = value
        End Set
    End Property'SPOUSE_MAIDENNAME

    ''' <summary>
    ''' SPOUSE_NICKNAME
    ''' </summary>
    Public Property [SPOUSE_NICKNAME] As String
        Get
            ' Spouse nickname, with no default.
            Return _SPOUSE_NICKNAME
        End Get
        Set(value As String)
            _SPOUSE_NICKNAME = value
        End Set
    End Property'SPOUSE_NICKNAME

    ''' <summary>
    ''' SPOUSE_TITLECODEID
    ''' </summary>
    Public Property [SPOUSE_TITLECODEID] As System.Nullable(Of Guid)
        Get
            ' Spouse title code reference.
            Return _SPOUSE_TITLECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _SPOUSE_TITLECODEID = value
        End Set
    End Property'SPOUSE_TITLECODEID

    ''' <summary>
    ''' SPOUSE_SUFFIXCODEID
    ''' </summary>
    Public Property [SPOUSE_SUFFIXCODEID] As System.Nullable(Of Guid)
        Get
            ' Spouse suffix code reference.
            Return _SPOUSE_SUFFIXCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _SPOUSE_SUFFIXCODEID = value
        End Set
    End Property'SPOUSE_SUFFIXCODEID

    ''' <summary>
    ''' SPOUSE_GENDERCODE
    ''' </summary>
    Public Property [SPOUSE_GENDERCODE] As SPOUSE_GENDERCODEVALUES
        Get
            ' Uses its own enum, SPOUSE_GENDERCODEVALUES, with the same three codes as
            ' GENDERCODEVALUES; values are not converted between the two types.
            Return _SPOUSE_GENDERCODE
        End Get
        Set(value As SPOUSE_GENDERCODEVALUES)
            ' Unchecked like the other enum setters.
            _SPOUSE_GENDERCODE = value
        End Set
    End Property'SPOUSE_GENDERCODE

    ''' <summary>
    ''' SPOUSE_BIRTHDATE
    ''' </summary>
    Public Property [SPOUSE_BIRTHDATE] As Global.Eltelix.DorveTec.FuzzyDate
        Get
            ' FuzzyDate with a literal initializer, saved with ToStorageString.
            Return _SPOUSE_BIRTHDATE
        End Get
        Set(value As Global.Eltelix.DorveTec.FuzzyDate)
            _SPOUSE_BIRTHDATE = value
        End Set
    End Property'SPOUSE_BIRTHDATE

    ''' <summary>
    ''' SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
    ''' </summary>
    Public Property [SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID] As System.Nullable(Of Guid)
        Get
            ' Type code for the spouse's single email address.
            Return _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
        End Set
    End Property'SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID

    ''' <summary>
    ''' SPOUSE_EMAILADDRESS_EMAILADDRESS
    ''' </summary>
    Public Property [SPOUSE_EMAILADDRESS_EMAILADDRESS] As String
        Get
            ' Spouse email text, unchecked.
            Return _SPOUSE_EMAILADDRESS_EMAILADDRESS
        End Get
        Set(value As String)
            _SPOUSE_EMAILADDRESS_EMAILADDRESS = value
        End Set
    End Property'SPOUSE_EMAILADDRESS_EMAILADDRESS

    ''' <summary>
    ''' SPOUSE_COPY_ADDRESS
    ''' </summary>
    Public Property [SPOUSE_COPY_ADDRESS] As System.Nullable(Of Boolean)
        Get
            ' Defaults to True, unlike the other Boolean fields. A load with no
            ' SPOUSE_COPY_ADDRESS leaves it True, and only a stored False turns it off.
            Return _SPOUSE_COPY_ADDRESS
        End Get
        Set(value As System.Nullable(Of Boolean))
            ' Setting Nothing makes the save pass Nothing for this flag instead of True.
            _SPOUSE_COPY_ADDRESS = value
        End Set
    End Property'SPOUSE_COPY_ADDRESS

    ''' <summary>
    ''' SPOUSE_COPY_PHONENUMBER
    ''' </summary>
    Public Property [SPOUSE_COPY_PHONENUMBER] As System.Nullable(Of Boolean)
        Get
            ' Defaults to True like SPOUSE_COPY_ADDRESS.
            Return _SPOUSE_COPY_PHONENUMBER
        End Get
        Set(value As System.Nullable(Of Boolean))
            _SPOUSE_COPY_PHONENUMBER = value
        End Set
    End Property'SPOUSE_COPY_PHONENUMBER

    ''' <summary>
    ''' SPOUSE_COPY_EMAILADDRESS
    ''' </summary>
    Public Property [SPOUSE_COPY_EMAILADDRESS] As System.Nullable(Of Boolean)
        Get
            ' Defaults to True like SPOUSE_COPY_ADDRESS.
            Return _SPOUSE_COPY_EMAILADDRESS
        End Get
        Set(value As System.Nullable(Of Boolean))
            _SPOUSE_COPY_EMAILADDRESS = value
        End Set
    End Property'SPOUSE_COPY_EMAILADDRESS

    ''' <summary>
    ''' PRIMARYBUSINESSID
    ''' </summary>
    Public Property [PRIMARYBUSINESSID] As System.Nullable(Of Guid)
        Get
            ' Begins the PRIMARYBUSINESS_ properties. As with the spouse, an id and descriptive
            ' fields are carried together without either being chosen here.
            Return _PRIMARYBUSINESSID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYBUSINESSID = value
        End Set
    End Property'PRIMARYBUSINESSID

    ''' <summary>
    ''' PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
    ''' </summary>
    Public Property [PRIMARYBUSINESS_RELATIONSHIPTYPECODEID] As System.Nullable(Of Guid)
        Get
            ' Relationship code toward the business.
            Return _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = value
        End Set
    End Property'PRIMARYBUSINESS_RELATIONSHIPTYPECODEID

    ''' <summary>
    ''' PRIMARYBUSINESS_RECIPROCALTYPECODEID
    ''' </summary>
    Public Property [PRIMARYBUSINESS_RECIPROCALTYPECODEID] As System.Nullable(Of Guid)
        Get
            ' Reciprocal relationship code, stored separately.
            Return _PRIMARYBUSINESS_RECIPROCALTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYBUSINESS_RECIPROCALTYPECODEID = value
        End Set
    End Property'PRIMARYBUSINESS_RECIPROCALTYPECODEID

    ''' <summary>
    ''' PRIMARYBUSINESS_KEYNAME
    ''' </summary>
    Public Property [PRIMARYBUSINESS_KEYNAME] As String
        Get
            ' Business name text.
            Return _PRIMARYBUSINESS_KEYNAME
        End Get
        Set(value As String)
            _PRIMARYBUSINESS_KEYNAME = value
        End Set
    End Property'PRIMARYBUSINESS_KEYNAME

    ''' <summary>
    ''' PRIMARYBUSINESS_PHONE_PHONETYPECODEID
    ''' </summary>
    Public Property [PRIMARYBUSINESS_PHONE_PHONETYPECODEID] As System.Nullable(Of Guid)
        Get
            ' Type code for the single business phone below.
            Return _PRIMARYBUSINESS_PHONE_PHONETYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYBUSINESS_PHONE_PHONETYPECODEID = value
        End Set
    End Property'PRIMARYBUSINESS_PHONE_PHONETYPECODEID

    ''' <summary>
    ''' PRIMARYBUSINESS_PHONE_NUMBER
    ''' </summary>
    Public Property [PRIMARYBUSINESS_PHONE_NUMBER] As String
        Get
            ' One business phone kept as flat text, separate from the PHONES array of the row
            ' itself.
            Return _PRIMARYBUSINESS_PHONE_NUMBER
        End Get
        Set(value As String)
            _PRIMARYBUSINESS_PHONE_NUMBER = value
        End Set
    End Property'PRIMARYBUSINESS_PHONE_NUMBER

    ''' <summary>
    ''' PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
    ''' </summary>
    Public Property [PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID] As System.Nullable(Of Guid)
        Get
            ' Type code for the business email.
            Return _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
        End Set
    End Property'PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID

    ''' <summary>
    ''' PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
    ''' </summary>
    Public Property [PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS] As String
        Get
            ' Business email text, unchecked.
            Return _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
        End Get
        Set(value As String)
            _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = value
        End Set
    End Property'PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS

    ''' <summary>
    ''' PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
    ''' </summary>
    Public Property [PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID] As System.Nullable(Of Guid)
        Get
            ' First of the business address fields, which mirror the row's ADDRESS_ fields under
            ' PRIMARYBUSINESS_ADDRESS_ keys.
            Return _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = value
        End Set
    End Property'PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID

    ''' <summary>
    ''' PRIMARYBUSINESS_ADDRESS_COUNTRYID
    ''' </summary>
    Public Property [PRIMARYBUSINESS_ADDRESS_COUNTRYID] As System.Nullable(Of Guid)
        Get
            ' Business country reference.
            Return _PRIMARYBUSINESS_ADDRESS_COUNTRYID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYBUSINESS_ADDRESS_COUNTRYID = value
        End Set
    End Property'PRIMARYBUSINESS_ADDRESS_COUNTRYID

    ''' <summary>
    ''' PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
    ''' </summary>
    Public Property [PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK] As String
        Get
            ' Business address text.
            Return _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
        End Get
        Set(value As String)
            _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = value
        End Set
    End Property'PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK

    ''' <summary>
    ''' PRIMARYBUSINESS_ADDRESS_CITY
    ''' </summary>
    Public Property [PRIMARYBUSINESS_ADDRESS_CITY] As String
        Get
            ' Business city text.
            Return _PRIMARYBUSINESS_ADDRESS_CITY
        End Get
        Set(value As String)
            _PRIMARYBUSINESS_ADDRESS_CITY = value
        End Set
    End Property'PRIMARYBUSINESS_ADDRESS_CITY

    ''' <summary>
    ''' PRIMARYBUSINESS_ADDRESS_STATEID
    ''' </summary>
    Public Property [PRIMARYBUSINESS_ADDRESS_STATEID] As System.Nullable(Of Guid)
        Get
            ' Business state reference.
            Return _PRIMARYBUSINESS_ADDRESS_STATEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYBUSINESS_ADDRESS_STATEID = value
        End Set
    End Property'PRIMARYBUSINESS_ADDRESS_STATEID

    ''' <summary>
    ''' PRIMARYBUSINESS_ADDRESS_POSTCODE
    ''' </summary>
    Public Property [PRIMARYBUSINESS_ADDRESS_POSTCODE] As String
        Get
            ' Kept as text like ADDRESS_POSTCODE.
            Return _PRIMARYBUSINESS_ADDRESS_POSTCODE
        End Get
        Set(value As String)
            _PRIMARYBUSINESS_ADDRESS_POSTCODE = value
        End Set
    End Property'PRIMARYBUSINESS_ADDRESS_POSTCODE

    ''' <summary>
    ''' PRIMARYBUSINESS_ADDRESS_CART
    ''' </summary>
    Public Property [PRIMARYBUSINESS_ADDRESS_CART] As String
        Get
            ' Plain text under its own key.
            Return _PRIMARYBUSINESS_ADDRESS_CART
        End Get
        Set(value As String)
            _PRIMARYBUSINESS_ADDRESS_CART = value
        End Set
    End Property'PRIMARYBUSINESS_ADDRESS_CART

    ''' <summary>
    ''' PRIMARYBUSINESS_ADDRESS_DPC
    ''' </summary>
    Public Property [PRIMARYBUSINESS_ADDRESS_DPC] As String
        Get
            ' Plain text under its own key.
            Return _PRIMARYBUSINESS_ADDRESS_DPC
        End Get
        Set(value As String)
            _PRIMARYBUSINESS_ADDRESS_DPC = value
        End Set
    End Property'PRIMARYBUSINESS_ADDRESS_DPC

    ''' <summary>
    ''' PRIMARYBUSINESS_ADDRESS_LOT
    ''' </summary>
    Public Property [PRIMARYBUSINESS_ADDRESS_LOT] As String
        Get
            ' Plain text under its own key.
            Return _PRIMARYBUSINESS_ADDRESS_LOT
        End Get
        Set(value As String)
            _PRIMARYBUSINESS_ADDRESS_LOT = value
        End Set
    End Property'PRIMARYBUSINESS_ADDRESS_LOT

    ''' <summary>
    ''' PRIMARYBUSINESS_ADDRESS_DONOTMAIL
    ''' </summary>
    Public Property [PRIMARYBUSINESS_ADDRESS_DONOTMAIL] As System.Nullable(Of Boolean)
        Get
            ' Defaults to False with a value, like ADDRESS_DONOTMAIL.
            Return _PRIMARYBUSINESS_ADDRESS_DONOTMAIL
        End Get
        Set(value As System.Nullable(Of Boolean))
            _PRIMARYBUSINESS_ADDRESS_DONOTMAIL = value
        End Set
    End Property'PRIMARYBUSINESS_ADDRESS_DONOTMAIL

    ''' <summary>
    ''' PRIMARYBUSINESS_INDUSTRYCODEID
    ''' </summary>
    Public Property [PRIMARYBUSINESS_INDUSTRYCODEID] As System.Nullable(Of Guid)
        Get
            ' Business industry code, separate from INDUSTRYCODEID.
            Return _PRIMARYBUSINESS_INDUSTRYCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYBUSINESS_INDUSTRYCODEID = value
        End Set
    End Property'PRIMARYBUSINESS_INDUSTRYCODEID

    ''' <summary>
    ''' PRIMARYBUSINESS_NUMEMPLOYEES
    ''' </summary>
    Public Property [PRIMARYBUSINESS_NUMEMPLOYEES] As System.Nullable(Of Integer)
        Get
            ' Starts at 0 with a value, so it is always saved unless set to Nothing.
            Return _PRIMARYBUSINESS_NUMEMPLOYEES
        End Get
        Set(value As System.Nullable(Of Integer))
            _PRIMARYBUSINESS_NUMEMPLOYEES = value
        End Set
    End Property'PRIMARYBUSINESS_NUMEMPLOYEES

    ''' <summary>
    ''' PRIMARYBUSINESS_NUMSUBSIDIARIES
    ''' </summary>
    Public Property [PRIMARYBUSINESS_NUMSUBSIDIARIES] As System.Nullable(Of Integer)
        Get
            ' Starts at 0 with a value, like PRIMARYBUSINESS_NUMEMPLOYEES.
            Return _PRIMARYBUSINESS_NUMSUBSIDIARIES
        End Get
        Set(value As System.Nullable(Of Integer))
            _PRIMARYBUSINESS_NUMSUBSIDIARIES = value
        End Set
    End Property'PRIMARYBUSINESS_NUMSUBSIDIARIES

    ''' <summary>
    ''' PRIMARYBUSINESS_WEBADDRESS
    ''' </summary>
    Public Property [PRIMARYBUSINESS_WEBADDRESS] As String
        Get
            ' Business web address text, unchecked.
            Return _PRIMARYBUSINESS_WEBADDRESS
        End Get
        Set(value As String)
            _PRIMARYBUSINESS_WEBADDRESS = value
        End Set
    End Property'PRIMARYBUSINESS_WEBADDRESS

    ''' <summary>
    ''' PRIMARYBUSINESS_PARENTCORPID
    ''' </summary>
    Public Property [PRIMARYBUSINESS_PARENTCORPID] As System.Nullable(Of Guid)
        Get
            ' Business parent reference, with no default.
            Return _PRIMARYBUSINESS_PARENTCORPID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYBUSINESS_PARENTCORPID = value
        End Set
    End Property'PRIMARYBUSINESS_PARENTCORPID

    ''' <summary>
    ''' CONSTIT_SECURITY_ATTRIBUTEID
    ''' </summary>
    Public Property [CONSTIT_SECURITY_ATTRIBUTEID] As System.Nullable(Of Guid)
        Get
            ' Nullable reference with no default; this class gives it no meaning beyond loading
            ' and saving it.
            Return _CONSTIT_SECURITY_ATTRIBUTEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _CONSTIT_SECURITY_ATTRIBUTEID = value
        End Set
    End Property'CONSTIT_SECURITY_ATTRIBUTEID

    ''' <summary>
    ''' GROUPTYPEID
    ''' </summary>
    Public Property [GROUPTYPEID] As System.Nullable(Of Guid)
        Get
            ' The group fields sit beside GROUPMEMBERS. Nothing here requires ISORGANIZATION to be
            ' Constituent_Group when they are set.
            Return _GROUPTYPEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _GROUPTYPEID = value
        End Set
    End Property'GROUPTYPEID

    ''' <summary>
    ''' GROUPSTARTDATE
    ''' </summary>
    Public Property [GROUPSTARTDATE] As System.Nullable(Of Date)
        Get
            ' Read through the same Date? local that SetValues uses for
            ' ADDRESS_LASTVALIDATIONATTEMPTDATE.
            Return _GROUPSTARTDATE
        End Get
        Set(value As System.Nullable(Of Date))
            _GROUPSTARTDATE = value
        End Set
    End Property'GROUPSTARTDATE

    ''' <summary>
    ''' GROUPDESCRIPTION
    ''' </summary>
    Public Property [GROUPDESCRIPTION] As String
        Get
            ' Group description text.
            Return _GROUPDESCRIPTION
        End Get
        Set(value As String)
            _GROUPDESCRIPTION = value
        End Set
    End Property'GROUPDESCRIPTION

    ''' <summary>
    ''' EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID] As System.Nullable(Of Guid)
        Get
            ' Catalog program reference for the education record.
            Return _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
        End Get
        Set(value As System.Nullable(Of Guid))
            _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = value
        End Set
    End Property'EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID

    ''' <summary>
    ''' EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID] As System.Nullable(Of Guid)
        Get
            ' Program code reference; it is not checked against the catalog program id.
            Return _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = value
        End Set
    End Property'EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID

    ''' <summary>
    ''' EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID] As System.Nullable(Of Guid)
        Get
            ' Catalog degree reference, separate from EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.
            Return _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = value
        End Set
    End Property'EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID

    ''' <summary>
    ''' EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID] As System.Nullable(Of Guid)
        Get
            ' Award code reference.
            Return _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = value
        End Set
    End Property'EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID

    ''' <summary>
    ''' EDUCATIONALHISTORY_PREFERREDCLASSYEAR
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_PREFERREDCLASSYEAR] As System.Nullable(Of Integer)
        Get
            ' Also initialized from the string "0", which becomes 0 under Option Strict Off; it
            ' loads like EDUCATIONALHISTORY_CLASSOF.
            Return _EDUCATIONALHISTORY_PREFERREDCLASSYEAR
        End Get
        Set(value As System.Nullable(Of Integer))
            _EDUCATIONALHISTORY_PREFERREDCLASSYEAR = value
        End Set
    End Property'EDUCATIONALHISTORY_PREFERREDCLASSYEAR

    ''' <summary>
    ''' EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID] As System.Nullable(Of Guid)
        Get
            ' Source code reference.
            Return _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = value
        End Set
    End Property'EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID

    ''' <summary>
    ''' EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE] As Global.Eltelix.DorveTec.FuzzyDate
        Get
            ' FuzzyDate with a literal initializer, loaded and saved like the other education
            ' dates.
            Return _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE
        End Get
        Set(value As Global.Eltelix.DorveTec.FuzzyDate)
            _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = value
        End Set
    End Property'EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE

    ''' <summary>
    ''' EDUCATIONALHISTORY_COMMENT
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_COMMENT] As String
        Get
            ' Free-text comment on the education record.
            Return _EDUCATIONALHISTORY_COMMENT
        End Get
        Set(value As String)
            _EDUCATIONALHISTORY_COMMENT = value
        End Set
    End Property'EDUCATIONALHISTORY_COMMENT

    ''' <summary>
    ''' EDUCATIONALHISTORY_DATEGRADUATED
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_DATEGRADUATED] As Global.Eltelix.DorveTec.FuzzyDate
        Get
            ' FuzzyDate with a literal initializer; it is not compared with the other education
            ' dates.
            Return _EDUCATIONALHISTORY_DATEGRADUATED
        End Get
        Set(value As Global.Eltelix.DorveTec.FuzzyDate)
            _EDUCATIONALHISTORY_DATEGRADUATED = value
        End Set
    End Property'EDUCATIONALHISTORY_DATEGRADUATED

    ''' <summary>
    ''' EDUCATIONALHISTORY_DATELEFT
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_DATELEFT] As Global.Eltelix.DorveTec.FuzzyDate
        Get
            ' FuzzyDate with a literal initializer, handled like EDUCATIONALHISTORY_DATEGRADUATED.
            Return _EDUCATIONALHISTORY_DATELEFT
        End Get
        Set(value As Global.Eltelix.DorveTec.FuzzyDate)
            _EDUCATIONALHISTORY_DATELEFT = value
        End Set
    End Property'EDUCATIONALHISTORY_DATELEFT

    ''' <summary>
    ''' EDUCATIONALHISTORY_LEVELCODEID
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_LEVELCODEID] As System.Nullable(Of Guid)
        Get
            ' Level code reference.
            Return _EDUCATIONALHISTORY_LEVELCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _EDUCATIONALHISTORY_LEVELCODEID = value
        End Set
    End Property'EDUCATIONALHISTORY_LEVELCODEID

    ''' <summary>
    ''' EDUCATIONALHISTORY_REASONCODEID
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_REASONCODEID] As System.Nullable(Of Guid)
        Get
            ' Reason code reference.
            Return _EDUCATIONALHISTORY_REASONCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _EDUCATIONALHISTORY_REASONCODEID = value
        End Set
    End Property'EDUCATIONALHISTORY_REASONCODEID

    ''' <summary>
    ''' ADDRESS_DONOTMAILREASONCODEID
    ''' </summary>
    Public Property [ADDRESS_DONOTMAILREASONCODEID] As System.Nullable(Of Guid)
        Get
            ' Stored independently of ADDRESS_DONOTMAIL, so a reason can be present while the flag
            ' is False.
            Return _ADDRESS_DONOTMAILREASONCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _ADDRESS_DONOTMAILREASONCODEID = value
        End Set
    End Property'ADDRESS_DONOTMAILREASONCODEID

    ''' <summary>
    ''' PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
    ''' </summary>
    Public Property [PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID] As System.Nullable(Of Guid)
        Get
            ' Business address counterpart of ADDRESS_DONOTMAILREASONCODEID.
            Return _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = value
        End Set
    End Property'PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID

    ''' <exclude/>
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
            ' The value comes from ConstituentBatchRowAddForm.SpecId, so this payload always
            ' reports that form's id whatever its properties hold.
            Return ConstituentBatchRowAddForm.SpecId
        End Get
    End Property'DataFormInstanceID

    ''' <exclude />
    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' Saving goes through BuildDataFormItemForSave, which builds a new DataFormItem on every
        ' call instead of updating one kept by this object.
        Return BuildDataFormItemForSave
    End Function'ToDataFormItem

    ''' <summary>
    ''' Copies values from dfi onto the properties one field name at a time. Each field is applied
    ''' only when its read succeeds, so absent fields keep their current values. Calling this twice
    ''' therefore merges the second item over the first instead of replacing the whole row.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' A Nothing item is ignored, which lets the constructors pass items along without their
        ' own check.
        If (dfi Is Nothing) Then Exit Sub

        'Declaring a value object
        Dim value As Object = Nothing

        'Declaring a field-value object
        Dim fieldvalue As DataFormFieldValue = Nothing

        'Declaring String objects
        Dim stringValue As String = Nothing

        'Reading values
        Dim boolValue As Boolean = Nothing
        ' byteValue receives the enum-coded fields (ISORGANIZATION and the gender and status
        ' codes) before they are cast to their enum types.
        Dim byteValue As Byte = Nothing
        ' dateValue is the only date scratch variable. It is Date?, so a result goes straight into
        ' the nullable date properties.
        Dim dateValue As Date? = Nothing
        ' guidValue is a non-nullable Guid, so every successful Guid read assigns a Guid that has
        ' a value to the nullable property.
        Dim guidValue As Guid = Nothing

        'ISORGANIZATION
        byteValue = 0
        ' TryGetValueForPropertyAssignment fills byteValue and returns whether ISORGANIZATION was
        ' read; only then is the enum updated.
        If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", byteValue) Then
            ' The cast from Byte to the Integer-based enum widens without a range check; a stored
            ' 2 becomes Household.
            Me.ISORGANIZATION = CType(byteValue, ISORGANIZATIONVALUES)
        End If

        'KEYNAME
        stringValue = Nothing
        ' stringValue is reset before each read so the scratch variable does not carry the
        ' previous field's text into the next one. The assignment happens only on success.
        If dfi.TryGetValueForPropertyAssignment("KEYNAME", stringValue) Then
            Me.KEYNAME = stringValue
        End If

        'FIRSTNAME
        stringValue = Nothing
        ' Same reset, read and assign pattern; a missing FIRSTNAME leaves the property untouched.
        If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", stringValue) Then
            Me.FIRSTNAME = stringValue
        End If

        'MIDDLENAME
        stringValue = Nothing
        ' A failed read leaves MIDDLENAME as it was.
        If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", stringValue) Then
            Me.MIDDLENAME = stringValue
        End If

        'MAIDENNAME
        stringValue = Nothing
        ' A failed read leaves MAIDENNAME as it was.
        If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", stringValue) Then
            Me.MAIDENNAME = stringValue
        End If

        'NICKNAME
        stringValue = Nothing
        ' A failed read leaves NICKNAME as it was.
        If dfi.TryGetValueForPropertyAssignment("NICKNAME", stringValue) Then
            Me.NICKNAME = stringValue
        End If

        'TITLECODEID
        guidValue = Nothing
        ' The reset only clears the scratch variable; TITLECODEID changes only when the read
        ' succeeds.
        If dfi.TryGetValueForPropertyAssignment("TITLECODEID", guidValue) Then
            Me.TITLECODEID = guidValue
        End If

        'SUFFIXCODEID
        guidValue = Nothing
        ' Same guidValue reuse as TITLECODEID.
        If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guidValue) Then
            Me.SUFFIXCODEID = guidValue
        End If

        'BIRTHDATE
        value = Nothing
        ' BIRTHDATE skips the typed helper and inspects the raw field value, because the stored
        ' value may be text or a FuzzyDate object.
        fieldvalue = Nothing
        ' Both a failed lookup and a field entry with no DataFormFieldValue object leave BIRTHDATE
        ' at its current value.
        If dfi.TryGetValue("BIRTHDATE", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                ' A string is parsed with DataListStringValueToFuzzyDate. Any other non-null type
                ' is cast with CType, which raises an exception if the object cannot convert to
                ' FuzzyDate.
                If (TypeOf (value) Is String) Then
                    ' Text here is the form that BuildDataFormItemForSave writes with
                    ' ToStorageString, so a saved item reloads through this branch.
                    Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
                Else
                    ' A value that is already a FuzzyDate passes through the cast unchanged.
                    Me.BIRTHDATE = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                End If

            End If

        End If

        'GENDERCODE
        byteValue = 0
        ' With no stored value, GENDERCODE stays Unknown or whatever it held before the call.
        If dfi.TryGetValueForPropertyAssignment("GENDERCODE", byteValue) Then
            ' A stored 1 gives Male; the cast does not check the range.
            Me.GENDERCODE = CType(byteValue, GENDERCODEVALUES)
        End If

        'WEBADDRESS
        stringValue = Nothing
        ' A missing WEBADDRESS keeps the current text.
        If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", stringValue) Then
            Me.WEBADDRESS = stringValue
        End If

        'INDUSTRYCODEID
        guidValue = Nothing
        ' A successful read always gives INDUSTRYCODEID a value.
        If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", guidValue) Then
            Me.INDUSTRYCODEID = guidValue
        End If

        'PARENTCORPID
        guidValue = Nothing
        ' A successful read always gives PARENTCORPID a value.
        If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", guidValue) Then
            Me.PARENTCORPID = guidValue
        End If

        'NUMEMPLOYEES
        value = Nothing
        ' Integer fields go through the raw field value so that both text and numeric storage are
        ' handled.
        fieldvalue = Nothing
        ' DBNull and Nothing are skipped below, so the current count (0 on a new row) stays in
        ' place.
        If dfi.TryGetValue("NUMEMPLOYEES", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                ' The type test picks the parser: text such as "250" goes to
                ' DataListStringValueToInt.
                If (TypeOf (value) Is String) Then
                    ' The parsed result is assigned to the Integer? property as is.
                    Me.NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(value, String))
                Else
                    ' A boxed Integer 250 is cast to Integer? and gives 250.
                    Me.NUMEMPLOYEES = CType(value, Integer?)
                End If

            End If

        End If

        'NUMSUBSIDIARIES
        value = Nothing
        fieldvalue = Nothing
        ' Handled the same way as NUMEMPLOYEES, under the NUMSUBSIDIARIES key.
        If dfi.TryGetValue("NUMSUBSIDIARIES", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text is parsed by DataListStringValueToInt.
                    Me.NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(value, String))
                Else
                    ' Non-text values are cast to Integer?.
                    Me.NUMSUBSIDIARIES = CType(value, Integer?)
                End If

            End If

        End If

        'ADDRESS_ADDRESSTYPECODEID
        guidValue = Nothing
        ' ADDRESS_ GUID fields follow the typed-helper pattern; only a successful read changes the
        ' property.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", guidValue) Then
            Me.ADDRESS_ADDRESSTYPECODEID = guidValue
        End If

        'ADDRESS_COUNTRYID
        guidValue = Nothing
        ' A missing country leaves ADDRESS_COUNTRYID unchanged.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", guidValue) Then
            Me.ADDRESS_COUNTRYID = guidValue
        End If

        'ADDRESS_ADDRESSBLOCK
        stringValue = Nothing
        ' Address text is copied as read.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", stringValue) Then
            Me.ADDRESS_ADDRESSBLOCK = stringValue
        End If

        'ADDRESS_CITY
        stringValue = Nothing
        ' City text is copied as read.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", stringValue) Then
            Me.ADDRESS_CITY = stringValue
        End If

        'ADDRESS_STATEID
        guidValue = Nothing
        ' State reference is copied as read.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", guidValue) Then
            Me.ADDRESS_STATEID = guidValue
        End If

        'ADDRESS_POSTCODE
        stringValue = Nothing
        ' Postal code is kept as text.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", stringValue) Then
            Me.ADDRESS_POSTCODE = stringValue
        End If

        'ADDRESS_DONOTMAIL
        boolValue = False
        ' boolValue is reset to False before the read, but as with the other helpers nothing is
        ' assigned unless the read reports success, so a missing flag keeps its False default.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", boolValue) Then
            Me.ADDRESS_DONOTMAIL = boolValue
        End If

        'ADDRESS_COUNTYCODEID
        guidValue = Nothing
        ' County reference is copied on success only.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", guidValue) Then
            Me.ADDRESS_COUNTYCODEID = guidValue
        End If

        'ADDRESS_OMITFROMVALIDATION
        boolValue = False
        ' A missing value keeps the False default from the field initializer.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", boolValue) Then
            Me.ADDRESS_OMITFROMVALIDATION = boolValue
        End If

        'ADDRESS_CONGRESSIONALDISTRICTCODEID
        guidValue = Nothing
        ' District and precinct references load one by one; each keeps its current value when its
        ' own read fails.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", guidValue) Then
            Me.ADDRESS_CONGRESSIONALDISTRICTCODEID = guidValue
        End If

        'ADDRESS_STATEHOUSEDISTRICTCODEID
        guidValue = Nothing
        ' Independent of the congressional district read above.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEHOUSEDISTRICTCODEID", guidValue) Then
            Me.ADDRESS_STATEHOUSEDISTRICTCODEID = guidValue
        End If

        'ADDRESS_STATESENATEDISTRICTCODEID
        guidValue = Nothing
        ' Independent of the other district reads.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATESENATEDISTRICTCODEID", guidValue) Then
            Me.ADDRESS_STATESENATEDISTRICTCODEID = guidValue
        End If

        'ADDRESS_LOCALPRECINCTCODEID
        guidValue = Nothing
        ' Independent of the district reads.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOCALPRECINCTCODEID", guidValue) Then
            Me.ADDRESS_LOCALPRECINCTCODEID = guidValue
        End If

        'ADDRESS_INFOSOURCECODEID
        guidValue = Nothing
        ' Source reference is copied on success only.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", guidValue) Then
            Me.ADDRESS_INFOSOURCECODEID = guidValue
        End If

        'ADDRESS_REGIONCODEID
        guidValue = Nothing
        ' Region reference is copied on success only.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_REGIONCODEID", guidValue) Then
            Me.ADDRESS_REGIONCODEID = guidValue
        End If

        'ADDRESS_VALIDATIONMESSAGE
        stringValue = Nothing
        ' Validation text is copied as read.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", stringValue) Then
            Me.ADDRESS_VALIDATIONMESSAGE = stringValue
        End If

        'ADDRESS_LASTVALIDATIONATTEMPTDATE
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", dateValue) Then
            ' dateValue is Date?, so the result is assigned without conversion.
            Me.ADDRESS_LASTVALIDATIONATTEMPTDATE = dateValue
        End If

        'ADDRESS_CERTIFICATIONDATA
        value = Nothing
        ' Same raw-value pattern as NUMEMPLOYEES, so text and numbers are both accepted.
        fieldvalue = Nothing
        ' A missing field leaves the 0 default.
        If dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text is parsed by DataListStringValueToInt.
                    Me.ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(value, String))
                Else
                    ' A boxed number is cast to Integer?.
                    Me.ADDRESS_CERTIFICATIONDATA = CType(value, Integer?)
                End If

            End If

        End If

        'PHONES
        value = Nothing
        ' Collection fields also use the raw field value, because their Value is a container
        ' rather than a scalar.
        fieldvalue = Nothing
        ' PHONES is left unchanged unless the field is present with a DataFormFieldValue.
        If dfi.TryGetValue("PHONES", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then

                ' value.Items is resolved by late binding on Object, which needs Option Strict
                ' Off; a value without an Items member fails at run time.
                value = value.Items
                ' When Items is Nothing, PHONES keeps its current array.
                If (value IsNot Nothing) Then
                    ' Elements are gathered in a list so the final array has one entry per stored
                    ' item, in stored order.
                    Dim PHONESList As List(Of ConstituentBatchRowAddFormData.PHONES_DATAITEM) = New List(Of ConstituentBatchRowAddFormData.PHONES_DATAITEM)
                    ' The loop variable casts each element to DataFormItem; an element of any
                    ' other type throws.
                    For Each itm As DataFormItem In CType(value, IEnumerable)
                        ' A fresh PHONES_DATAITEM starts with all fields empty, so only what the
                        ' element holds is set on it.
                        Dim item As New ConstituentBatchRowAddFormData.PHONES_DATAITEM
                        ' The nested SetValues reads ID, PHONETYPECODEID, NUMBER, ISPRIMARY and
                        ' SEQUENCE from that element.
                        item.SetValues(itm)
                        ' Stored order is kept: the first element read becomes index 0.
                        PHONESList.Add(item)
                    Next
                    ' The array replaces PHONES as a whole; items from an earlier load are not
                    ' merged. Three stored phones give an array of length 3, and an empty Items
                    ' gives a zero-length array, not Nothing.
                    value = PHONESList.ToArray
                    ' value already holds a PHONES_DATAITEM array, so the cast only restores its
                    ' static type.
                    Me.PHONES = CType(value, ConstituentBatchRowAddFormData.PHONES_DATAITEM())
                End If

            End If

        End If

        'EMAILADDRESS_EMAILADDRESSTYPECODEID
        guidValue = Nothing
        ' Email type code is copied on success only.
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
            Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
        End If

        'EMAILADDRESS_EMAILADDRESS
        stringValue = Nothing
        ' Email text is copied as read.
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", stringValue) Then
            Me.EMAILADDRESS_EMAILADDRESS = stringValue
        End If

        'CUSTOMIDENTIFIER
        stringValue = Nothing
        ' CUSTOMIDENTIFIER is copied as read.
        If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", stringValue) Then
            Me.CUSTOMIDENTIFIER = stringValue
        End If

        'SEQUENCE
        value = Nothing
        ' SEQUENCE uses the raw-value pattern like the other integers.
        fieldvalue = Nothing
        ' SEQUENCE has no default, so when this lookup fails it stays without a value.
        If dfi.TryGetValue("SEQUENCE", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text such as "4" is parsed to 4.
                    Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(value, String))
                Else
                    ' A boxed number is cast to Integer?.
                    Me.SEQUENCE = CType(value, Integer?)
                End If

            End If

        End If

        'ADDRESS_CART
        stringValue = Nothing
        ' Text is copied as read.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", stringValue) Then
            Me.ADDRESS_CART = stringValue
        End If

        'ADDRESS_DPC
        stringValue = Nothing
        ' Text is copied as read.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", stringValue) Then
            Me.ADDRESS_DPC = stringValue
        End If

        'ADDRESS_LOT
        stringValue = Nothing
        ' Text is copied as read.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", stringValue) Then
            Me.ADDRESS_LOT = stringValue
        End If

        'ADDRESS_STARTDATE
        value = Nothing
        ' MonthDay fields also inspect the raw value so text and MonthDay objects are both
        ' accepted.
        fieldvalue = Nothing
        ' A failed lookup keeps the literal-initialized default.
        If dfi.TryGetValue("ADDRESS_STARTDATE", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                ' The type test picks between the text parser and a direct cast.
                If (TypeOf (value) Is String) Then
                    ' Text becomes a MonthDay through DataListStringValueToMonthDay rather than
                    ' the FuzzyDate parser used for the full dates.
                    Me.ADDRESS_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(value, String))
                Else
                    ' A non-text value must convert to MonthDay, or the cast throws.
                    Me.ADDRESS_STARTDATE = CType(value, Global.Eltelix.DorveTec.MonthDay)
                End If

            End If

        End If

        'ADDRESS_ENDDATE
        value = Nothing
        ' Same MonthDay handling as ADDRESS_STARTDATE, under ADDRESS_ENDDATE.
        fieldvalue = Nothing
        ' No comparison with the start date is made while loading.
        If dfi.TryGetValue("ADDRESS_ENDDATE", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text is parsed with DataListStringValueToMonthDay.
                    Me.ADDRESS_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(value, String))
                Else
                    ' A non-text value is cast directly.
                    Me.ADDRESS_ENDDATE = CType(value, Global.Eltelix.DorveTec.MonthDay)
                End If

            End If

        End If

        'PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
        guidValue = Nothing
        ' Name-format references load one by one with the typed helper.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", guidValue) Then
            Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = guidValue
        End If

        'PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
        guidValue = Nothing
        ' Independent of the matching type code read.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", guidValue) Then
            Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = guidValue
        End If

        'PRIMARYSALUTATION_NAMEFORMATTYPECODEID
        guidValue = Nothing
        ' Salutation type code is copied on success only.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", guidValue) Then
            Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = guidValue
        End If

        'PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
        guidValue = Nothing
        ' Salutation function reference is copied on success only.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", guidValue) Then
            Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = guidValue
        End If

        'ISDECEASED
        boolValue = False
        ' A missing ISDECEASED leaves the False default; a stored True replaces it.
        If dfi.TryGetValueForPropertyAssignment("ISDECEASED", boolValue) Then
            Me.ISDECEASED = boolValue
        End If

        'DECEASEDDATE
        value = Nothing
        ' Raw-value pattern, because DECEASEDDATE may arrive as text or as a FuzzyDate.
        fieldvalue = Nothing
        ' DECEASEDDATE is read whatever ISDECEASED holds; the two are not cross-checked.
        If dfi.TryGetValue("DECEASEDDATE", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text is parsed by DataListStringValueToFuzzyDate.
                    Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
                Else
                    ' A FuzzyDate object is assigned through the cast.
                    Me.DECEASEDDATE = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                End If

            End If

        End If

        'EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
        guidValue = Nothing
        ' Education record references start here, each read on its own.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", guidValue) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = guidValue
        End If

        'EDUCATIONALHISTORY_ISPRIMARYRECORD
        boolValue = False
        ' A missing flag keeps False.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", boolValue) Then
            Me.EDUCATIONALHISTORY_ISPRIMARYRECORD = boolValue
        End If

        'EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID
        guidValue = Nothing
        ' Type code is copied on success only.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID", guidValue) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID = guidValue
        End If

        'EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID
        guidValue = Nothing
        ' Status code reference is copied on success only.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID", guidValue) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID = guidValue
        End If

        'EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
        byteValue = 0
        ' Read as a byte like the other enum codes, then cast.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", byteValue) Then
            ' A stored 3 becomes Graduated; there is no range check.
            Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = CType(byteValue, EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
        End If

        'EDUCATIONALHISTORY_CLASSOF
        value = Nothing
        ' Class year uses the raw-value pattern, so text such as "2010" and numbers both load.
        fieldvalue = Nothing
        ' A failed lookup leaves the 0 produced by the string initializer.
        If dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text is parsed by DataListStringValueToInt.
                    Me.EDUCATIONALHISTORY_CLASSOF = DataListUtility.DataListStringValueToInt(CType(value, String))
                Else
                    ' A boxed number is cast to Integer?.
                    Me.EDUCATIONALHISTORY_CLASSOF = CType(value, Integer?)
                End If

            End If

        End If

        'EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
        guidValue = Nothing
        ' Degree code is copied on success only.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", guidValue) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = guidValue
        End If

        'EDUCATIONALHISTORY_GPA
        value = Nothing
        ' GPA is the only Decimal field, so it uses the decimal parser below.
        fieldvalue = Nothing
        ' A missing GPA leaves 0.
        If dfi.TryGetValue("EDUCATIONALHISTORY_GPA", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                ' Text is parsed by DataListStringValueToDec, e.g. "3.5" to 3.5.
                If (TypeOf (value) Is String) Then
                    ' The parsed Decimal is assigned directly, because the property is not
                    ' nullable.
                    Me.EDUCATIONALHISTORY_GPA = DataListUtility.DataListStringValueToDec(CType(value, String))
                Else
                    ' Other values are cast to Decimal; a boxed Double 3.5 becomes 3.5.
                    Me.EDUCATIONALHISTORY_GPA = CType(value, Decimal)
                End If

            End If

        End If

        'EDUCATIONALHISTORY_STARTDATE
        value = Nothing
        ' Start date uses the FuzzyDate raw-value pattern.
        fieldvalue = Nothing
        ' A failed lookup keeps the literal default.
        If dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text is parsed by DataListStringValueToFuzzyDate.
                    Me.EDUCATIONALHISTORY_STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
                Else
                    ' A FuzzyDate object is cast directly.
                    Me.EDUCATIONALHISTORY_STARTDATE = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                End If

            End If

        End If

        'EDUCATIONALHISTORY_ENDDATE
        value = Nothing
        ' End date uses the same pattern as the start date.
        fieldvalue = Nothing
        ' A failed lookup keeps the literal default.
        If dfi.TryGetValue("EDUCATIONALHISTORY_ENDDATE", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text is parsed by DataListStringValueToFuzzyDate.
                    Me.EDUCATIONALHISTORY_ENDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
                Else
                    ' A FuzzyDate object is cast directly.
                    Me.EDUCATIONALHISTORY_ENDDATE = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                End If

            End If

        End If

        'EDUCATIONALHISTORY_KNOWNNAME
        stringValue = Nothing
        ' Text is copied as read.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_KNOWNNAME", stringValue) Then
            Me.EDUCATIONALHISTORY_KNOWNNAME = stringValue
        End If

        'EDUCATIONALHISTORY_FRATERNITY
        stringValue = Nothing
        ' Text is copied as read.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_FRATERNITY", stringValue) Then
            Me.EDUCATIONALHISTORY_FRATERNITY = stringValue
        End If

        'SPOUSEID
        guidValue = Nothing
        ' Spouse reads begin; each SPOUSE_ field is applied on its own.
        If dfi.TryGetValueForPropertyAssignment("SPOUSEID", guidValue) Then
            Me.SPOUSEID = guidValue
        End If

        'SPOUSE_RELATIONSHIPTYPECODEID
        guidValue = Nothing
        ' Relationship code is copied on success only.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", guidValue) Then
            Me.SPOUSE_RELATIONSHIPTYPECODEID = guidValue
        End If

        'SPOUSE_RECIPROCALTYPECODEID
        guidValue = Nothing
        ' Reciprocal code is copied on success only.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", guidValue) Then
            Me.SPOUSE_RECIPROCALTYPECODEID = guidValue
        End If

        'SPOUSE_KEYNAME
        stringValue = Nothing
        ' Spouse name parts use the string helper, with stringValue reset each time.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", stringValue) Then
            Me.SPOUSE_KEYNAME = stringValue
        End If

        'SPOUSE_FIRSTNAME
        stringValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", stringValue) Then
            Me.SPOUSE_FIRSTNAME = stringValue
        End If

        'SPOUSE_MIDDLENAME
        stringValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", stringValue) Then
            Me.SPOUSE_MIDDLENAME = stringValue
        End If

        'SPOUSE_MAIDENNAME
        stringValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", stringValue) Then
            Me.SPOUSE_MAIDENNAME = stringValue
        End If

        'SPOUSE_NICKNAME
        stringValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", stringValue) Then
            Me.SPOUSE_NICKNAME = stringValue
        End If

        'SPOUSE_TITLECODEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", guidValue) Then
            Me.SPOUSE_TITLECODEID = guidValue
        End If

        'SPOUSE_SUFFIXCODEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", guidValue) Then
            Me.SPOUSE_SUFFIXCODEID = guidValue
        End If

        'SPOUSE_GENDERCODE
        byteValue = 0
        ' Read as a byte and cast to SPOUSE_GENDERCODEVALUES, not to GENDERCODEVALUES.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", byteValue) Then
            ' A stored 2 becomes Female in the spouse enum.
            Me.SPOUSE_GENDERCODE = CType(byteValue, SPOUSE_GENDERCODEVALUES)
        End If

        'SPOUSE_BIRTHDATE
        value = Nothing
        ' Spouse birth date uses the FuzzyDate raw-value pattern.
        fieldvalue = Nothing
        ' A failed lookup keeps the literal default.
        If dfi.TryGetValue("SPOUSE_BIRTHDATE", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text is parsed by DataListStringValueToFuzzyDate.
                    Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
                Else
                    ' A FuzzyDate object is cast directly.
                    Me.SPOUSE_BIRTHDATE = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                End If

            End If

        End If

        'SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
        guidValue = Nothing
        ' Spouse email type is copied on success only.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
            Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
        End If

        'SPOUSE_EMAILADDRESS_EMAILADDRESS
        stringValue = Nothing
        ' Spouse email text is copied as read.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", stringValue) Then
            Me.SPOUSE_EMAILADDRESS_EMAILADDRESS = stringValue
        End If

        'SPOUSE_COPY_ADDRESS
        boolValue = False
        ' The field starts True, so a stored False is the only way a load turns copying off; a
        ' missing field leaves True.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", boolValue) Then
            ' A successful read assigns the stored flag even if it equals the current value.
            Me.SPOUSE_COPY_ADDRESS = boolValue
        End If

        'SPOUSE_COPY_PHONENUMBER
        boolValue = False
        ' Same True-default behaviour as SPOUSE_COPY_ADDRESS.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", boolValue) Then
            Me.SPOUSE_COPY_PHONENUMBER = boolValue
        End If

        'SPOUSE_COPY_EMAILADDRESS
        boolValue = False
        ' Same True-default behaviour as SPOUSE_COPY_ADDRESS.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", boolValue) Then
            Me.SPOUSE_COPY_EMAILADDRESS = boolValue
        End If

        'PRIMARYBUSINESSID
        guidValue = Nothing
        ' Business reads begin; each is applied on its own.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", guidValue) Then
            Me.PRIMARYBUSINESSID = guidValue
        End If

        'PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", guidValue) Then
            Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = guidValue
        End If

        'PRIMARYBUSINESS_RECIPROCALTYPECODEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", guidValue) Then
            Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID = guidValue
        End If

        'PRIMARYBUSINESS_KEYNAME
        stringValue = Nothing
        ' Business name is copied as read.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", stringValue) Then
            Me.PRIMARYBUSINESS_KEYNAME = stringValue
        End If

        'PRIMARYBUSINESS_PHONE_PHONETYPECODEID
        guidValue = Nothing
        ' Business phone type is copied on success only.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", guidValue) Then
            Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = guidValue
        End If

        'PRIMARYBUSINESS_PHONE_NUMBER
        stringValue = Nothing
        ' Business phone text is copied as read, not parsed.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", stringValue) Then
            Me.PRIMARYBUSINESS_PHONE_NUMBER = stringValue
        End If

        'PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
            Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
        End If

        'PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
        stringValue = Nothing
        ' Copied as read.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", stringValue) Then
            Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = stringValue
        End If

        'PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
        guidValue = Nothing
        ' Business address fields load under PRIMARYBUSINESS_ADDRESS_ keys and never touch the
        ' row's ADDRESS_ properties.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", guidValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = guidValue
        End If

        'PRIMARYBUSINESS_ADDRESS_COUNTRYID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", guidValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID = guidValue
        End If

        'PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
        stringValue = Nothing
        ' Copied as read.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", stringValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = stringValue
        End If

        'PRIMARYBUSINESS_ADDRESS_CITY
        stringValue = Nothing
        ' Copied as read.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", stringValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_CITY = stringValue
        End If

        'PRIMARYBUSINESS_ADDRESS_STATEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", guidValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_STATEID = guidValue
        End If

        'PRIMARYBUSINESS_ADDRESS_POSTCODE
        stringValue = Nothing
        ' Copied as read and kept as text.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", stringValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_POSTCODE = stringValue
        End If

        'PRIMARYBUSINESS_ADDRESS_CART
        stringValue = Nothing
        ' Copied as read.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", stringValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_CART = stringValue
        End If

        'PRIMARYBUSINESS_ADDRESS_DPC
        stringValue = Nothing
        ' Copied as read.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", stringValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_DPC = stringValue
        End If

        'PRIMARYBUSINESS_ADDRESS_LOT
        stringValue = Nothing
        ' Copied as read.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", stringValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_LOT = stringValue
        End If

        'PRIMARYBUSINESS_ADDRESS_DONOTMAIL
        boolValue = False
        ' A missing flag keeps the False default.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", boolValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = boolValue
        End If

        'PRIMARYBUSINESS_INDUSTRYCODEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", guidValue) Then
            Me.PRIMARYBUSINESS_INDUSTRYCODEID = guidValue
        End If

        'PRIMARYBUSINESS_NUMEMPLOYEES
        value = Nothing
        fieldvalue = Nothing
        ' A failed lookup keeps 0.
        If dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text is parsed by DataListStringValueToInt.
                    Me.PRIMARYBUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(value, String))
                Else
                    ' A boxed number is cast to Integer?.
                    Me.PRIMARYBUSINESS_NUMEMPLOYEES = CType(value, Integer?)
                End If

            End If

        End If

        'PRIMARYBUSINESS_NUMSUBSIDIARIES
        value = Nothing
        ' Raw-value pattern for the business subsidiary count.
        fieldvalue = Nothing
        ' A failed lookup keeps 0.
        If dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text is parsed by DataListStringValueToInt.
                    Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(value, String))
                Else
                    ' A boxed number is cast to Integer?.
                    Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(value, Integer?)
                End If

            End If

        End If

        'PRIMARYBUSINESS_WEBADDRESS
        stringValue = Nothing
        ' Copied as read.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", stringValue) Then
            Me.PRIMARYBUSINESS_WEBADDRESS = stringValue
        End If

        'PRIMARYBUSINESS_PARENTCORPID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", guidValue) Then
            Me.PRIMARYBUSINESS_PARENTCORPID = guidValue
        End If

        'CONSTITUENCY
        value = Nothing
        ' CONSTITUENCY follows the PHONES collection pattern with its own item type.
        fieldvalue = Nothing
        ' The field must be present with a DataFormFieldValue, or CONSTITUENCY stays as it was.
        If dfi.TryGetValue("CONSTITUENCY", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then

                ' Late-bound Items access, as for PHONES.
                value = value.Items
                ' Nothing Items keeps the existing array.
                If (value IsNot Nothing) Then
                    ' The list keeps stored order.
                    Dim CONSTITUENCYList As List(Of ConstituentBatchRowAddFormData.CONSTITUENCY_DATAITEM) = New List(Of ConstituentBatchRowAddFormData.CONSTITUENCY_DATAITEM)
                    ' Each element must be a DataFormItem.
                    For Each itm As DataFormItem In CType(value, IEnumerable)
                        Dim item As New ConstituentBatchRowAddFormData.CONSTITUENCY_DATAITEM
                        ' CONSTITUENCY_DATAITEM.SetValues reads ID, CONSTITUENCYCODEID, DATEFROM
                        ' and DATETO.
                        item.SetValues(itm)
                        CONSTITUENCYList.Add(item)
                    Next
                    ' The new array replaces CONSTITUENCY whole; an empty Items gives a
                    ' zero-length array.
                    value = CONSTITUENCYList.ToArray
                    ' The cast only restores the static array type.
                    Me.CONSTITUENCY = CType(value, ConstituentBatchRowAddFormData.CONSTITUENCY_DATAITEM())
                End If

            End If

        End If

        'INTEREST
        value = Nothing
        ' INTEREST uses the same collection pattern.
        fieldvalue = Nothing
        ' A failed lookup leaves INTEREST unchanged.
        If dfi.TryGetValue("INTEREST", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then

                ' Late-bound Items access.
                value = value.Items
                ' Nothing Items keeps the existing array.
                If (value IsNot Nothing) Then
                    Dim INTERESTList As List(Of ConstituentBatchRowAddFormData.INTEREST_DATAITEM) = New List(Of ConstituentBatchRowAddFormData.INTEREST_DATAITEM)
                    For Each itm As DataFormItem In CType(value, IEnumerable)
                        ' A fresh item per element, so no values carry over between entries.
                        Dim item As New ConstituentBatchRowAddFormData.INTEREST_DATAITEM
                        ' Reads ID, CONSTITUENTINTERESTCODEID and NOTE.
                        item.SetValues(itm)
                        INTERESTList.Add(item)
                    Next
                    ' The array replaces INTEREST whole.
                    value = INTERESTList.ToArray
                    Me.INTEREST = CType(value, ConstituentBatchRowAddFormData.INTEREST_DATAITEM())
                End If

            End If

        End If

        'EDUCATIONALMAJOR
        value = Nothing
        ' EDUCATIONALMAJOR uses the same collection pattern.
        fieldvalue = Nothing
        ' A failed lookup leaves the array unchanged.
        If dfi.TryGetValue("EDUCATIONALMAJOR", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then

                ' Late-bound Items access.
                value = value.Items
                ' Nothing Items keeps the existing array.
                If (value IsNot Nothing) Then
                    Dim EDUCATIONALMAJORList As List(Of ConstituentBatchRowAddFormData.EDUCATIONALMAJOR_DATAITEM) = New List(Of ConstituentBatchRowAddFormData.EDUCATIONALMAJOR_DATAITEM)
                    For Each itm As DataFormItem In CType(value, IEnumerable)
                        Dim item As New ConstituentBatchRowAddFormData.EDUCATIONALMAJOR_DATAITEM
                        ' Reads ID, EDUCATIONALMAJORCODEID and COMMENT.
                        item.SetValues(itm)
                        EDUCATIONALMAJORList.Add(item)
                    Next
                    ' The array replaces EDUCATIONALMAJOR whole.
                    value = EDUCATIONALMAJORList.ToArray
                    Me.EDUCATIONALMAJOR = CType(value, ConstituentBatchRowAddFormData.EDUCATIONALMAJOR_DATAITEM())
                End If

            End If

        End If

        'EDUCATIONALMINOR
        value = Nothing
        ' EDUCATIONALMINOR uses the same collection pattern.
        fieldvalue = Nothing
        ' A failed lookup leaves the array unchanged.
        If dfi.TryGetValue("EDUCATIONALMINOR", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then

                ' Late-bound Items access.
                value = value.Items
                ' Nothing Items keeps the existing array.
                If (value IsNot Nothing) Then
                    Dim EDUCATIONALMINORList As List(Of ConstituentBatchRowAddFormData.EDUCATIONALMINOR_DATAITEM) = New List(Of ConstituentBatchRowAddFormData.EDUCATIONALMINOR_DATAITEM)
                    For Each itm As DataFormItem In CType(value, IEnumerable)
                        Dim item As New ConstituentBatchRowAddFormData.EDUCATIONALMINOR_DATAITEM
                        ' The minor item also reads its code under the key EDUCATIONALMAJORCODEID.
                        item.SetValues(itm)
                        EDUCATIONALMINORList.Add(item)
                    Next
                    ' The array replaces EDUCATIONALMINOR whole.
                    value = EDUCATIONALMINORList.ToArray
                    Me.EDUCATIONALMINOR = CType(value, ConstituentBatchRowAddFormData.EDUCATIONALMINOR_DATAITEM())
                End If

            End If

        End If

        'CONSTIT_SECURITY_ATTRIBUTEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", guidValue) Then
            Me.CONSTIT_SECURITY_ATTRIBUTEID = guidValue
        End If

        'GROUPTYPEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", guidValue) Then
            Me.GROUPTYPEID = guidValue
        End If

        'GROUPSTARTDATE
        If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", dateValue) Then
            ' Assigned without conversion.
            Me.GROUPSTARTDATE = dateValue
        End If

        'GROUPDESCRIPTION
        stringValue = Nothing
        ' Copied as read.
        If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", stringValue) Then
            Me.GROUPDESCRIPTION = stringValue
        End If

        'GROUPMEMBERS
        value = Nothing
        ' GROUPMEMBERS uses the same collection pattern.
        fieldvalue = Nothing
        ' A failed lookup leaves the member array unchanged.
        If dfi.TryGetValue("GROUPMEMBERS", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then

                ' Late-bound Items access.
                value = value.Items
                ' Nothing Items keeps the existing array.
                If (value IsNot Nothing) Then
                    Dim GROUPMEMBERSList As List(Of ConstituentBatchRowAddFormData.GROUPMEMBERS_DATAITEM) = New List(Of ConstituentBatchRowAddFormData.GROUPMEMBERS_DATAITEM)
                    For Each itm As DataFormItem In CType(value, IEnumerable)
                        Dim item As New ConstituentBatchRowAddFormData.GROUPMEMBERS_DATAITEM
                        ' Reads CONSTITUENTID and ISPRIMARY; nothing checks that only one member
                        ' is primary.
                        item.SetValues(itm)
                        GROUPMEMBERSList.Add(item)
                    Next
                    ' The array replaces GROUPMEMBERS whole.
                    value = GROUPMEMBERSList.ToArray
                    Me.GROUPMEMBERS = CType(value, ConstituentBatchRowAddFormData.GROUPMEMBERS_DATAITEM())
                End If

            End If

        End If

        'EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
        guidValue = Nothing
        ' Catalog references are read one by one.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", guidValue) Then
            Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = guidValue
        End If

        'EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", guidValue) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = guidValue
        End If

        'EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", guidValue) Then
            Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = guidValue
        End If

        'EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", guidValue) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = guidValue
        End If

        'EDUCATIONALHISTORY_PREFERREDCLASSYEAR
        value = Nothing
        fieldvalue = Nothing
        ' A failed lookup keeps 0.
        If dfi.TryGetValue("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text is parsed by DataListStringValueToInt.
                    Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = DataListUtility.DataListStringValueToInt(CType(value, String))
                Else
                    ' A boxed number is cast to Integer?.
                    Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(value, Integer?)
                End If

            End If

        End If

        'EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", guidValue) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = guidValue
        End If

        'EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE
        value = Nothing
        ' FuzzyDate raw-value pattern.
        fieldvalue = Nothing
        ' A failed lookup keeps the literal default.
        If dfi.TryGetValue("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text is parsed by DataListStringValueToFuzzyDate.
                    Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
                Else
                    ' A FuzzyDate object is cast directly.
                    Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                End If

            End If

        End If

        'EDUCATIONALHISTORY_COMMENT
        stringValue = Nothing
        ' Copied as read.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_COMMENT", stringValue) Then
            Me.EDUCATIONALHISTORY_COMMENT = stringValue
        End If

        'AFFILIATEDADDITIONALINFORMATION
        value = Nothing
        ' AFFILIATEDADDITIONALINFORMATION uses the collection pattern.
        fieldvalue = Nothing
        ' A failed lookup leaves the array unchanged.
        If dfi.TryGetValue("AFFILIATEDADDITIONALINFORMATION", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then

                ' Late-bound Items access.
                value = value.Items
                ' Nothing Items keeps the existing array.
                If (value IsNot Nothing) Then
                    Dim AFFILIATEDADDITIONALINFORMATIONList As List(Of ConstituentBatchRowAddFormData.AFFILIATEDADDITIONALINFORMATION_DATAITEM) = New List(Of ConstituentBatchRowAddFormData.AFFILIATEDADDITIONALINFORMATION_DATAITEM)
                    For Each itm As DataFormItem In CType(value, IEnumerable)
                        Dim item As New ConstituentBatchRowAddFormData.AFFILIATEDADDITIONALINFORMATION_DATAITEM
                        ' Reads ID and three catalog references.
                        item.SetValues(itm)
                        AFFILIATEDADDITIONALINFORMATIONList.Add(item)
                    Next
                    ' The array replaces the field whole.
                    value = AFFILIATEDADDITIONALINFORMATIONList.ToArray
                    Me.AFFILIATEDADDITIONALINFORMATION = CType(value, ConstituentBatchRowAddFormData.AFFILIATEDADDITIONALINFORMATION_DATAITEM())
                End If

            End If

        End If

        'UNAFFILIATEDADDITIONALINFORMATION
        value = Nothing
        ' UNAFFILIATEDADDITIONALINFORMATION uses the collection pattern.
        fieldvalue = Nothing
        ' A failed lookup leaves the array unchanged.
        If dfi.TryGetValue("UNAFFILIATEDADDITIONALINFORMATION", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then

                ' Late-bound Items access.
                value = value.Items
                ' Nothing Items keeps the existing array.
                If (value IsNot Nothing) Then
                    Dim UNAFFILIATEDADDITIONALINFORMATIONList As List(Of ConstituentBatchRowAddFormData.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM) = New List(Of ConstituentBatchRowAddFormData.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM)
                    For Each itm As DataFormItem In CType(value, IEnumerable)
                        Dim item As New ConstituentBatchRowAddFormData.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
                        ' Reads ID and three code references.
                        item.SetValues(itm)
                        UNAFFILIATEDADDITIONALINFORMATIONList.Add(item)
                    Next
                    ' The array replaces the field whole.
                    value = UNAFFILIATEDADDITIONALINFORMATIONList.ToArray
                    Me.UNAFFILIATEDADDITIONALINFORMATION = CType(value, ConstituentBatchRowAddFormData.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM())
                End If

            End If

        End If

        'EDUCATIONALINVOLVEMENT
        value = Nothing
        ' EDUCATIONALINVOLVEMENT uses the collection pattern.
        fieldvalue = Nothing
        ' A failed lookup leaves the array unchanged.
        If dfi.TryGetValue("EDUCATIONALINVOLVEMENT", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then

                ' Late-bound Items access.
                value = value.Items
                ' Nothing Items keeps the existing array.
                If (value IsNot Nothing) Then
                    Dim EDUCATIONALINVOLVEMENTList As List(Of ConstituentBatchRowAddFormData.EDUCATIONALINVOLVEMENT_DATAITEM) = New List(Of ConstituentBatchRowAddFormData.EDUCATIONALINVOLVEMENT_DATAITEM)
                    For Each itm As DataFormItem In CType(value, IEnumerable)
                        Dim item As New ConstituentBatchRowAddFormData.EDUCATIONALINVOLVEMENT_DATAITEM
                        ' The nested SetValues also parses its two FuzzyDate fields from text or
                        ' object.
                        item.SetValues(itm)
                        EDUCATIONALINVOLVEMENTList.Add(item)
                    Next
                    ' The array replaces the field whole.
                    value = EDUCATIONALINVOLVEMENTList.ToArray
                    Me.EDUCATIONALINVOLVEMENT = CType(value, ConstituentBatchRowAddFormData.EDUCATIONALINVOLVEMENT_DATAITEM())
                End If

            End If

        End If

        'EDUCATIONALHISTORY_DATEGRADUATED
        value = Nothing
        ' FuzzyDate raw-value pattern.
        fieldvalue = Nothing
        ' A failed lookup keeps the literal default.
        If dfi.TryGetValue("EDUCATIONALHISTORY_DATEGRADUATED", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text is parsed by DataListStringValueToFuzzyDate.
                    Me.EDUCATIONALHISTORY_DATEGRADUATED = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
                Else
                    ' A FuzzyDate object is cast directly.
                    Me.EDUCATIONALHISTORY_DATEGRADUATED = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                End If

            End If

        End If

        'EDUCATIONALHISTORY_DATELEFT
        value = Nothing
        ' FuzzyDate raw-value pattern.
        fieldvalue = Nothing
        ' A failed lookup keeps the literal default.
        If dfi.TryGetValue("EDUCATIONALHISTORY_DATELEFT", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                If (TypeOf (value) Is String) Then
                    ' Text is parsed by DataListStringValueToFuzzyDate.
                    Me.EDUCATIONALHISTORY_DATELEFT = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
                Else
                    ' A FuzzyDate object is cast directly.
                    Me.EDUCATIONALHISTORY_DATELEFT = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                End If

            End If

        End If

        'EDUCATIONALHISTORY_LEVELCODEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_LEVELCODEID", guidValue) Then
            Me.EDUCATIONALHISTORY_LEVELCODEID = guidValue
        End If

        'EDUCATIONALHISTORY_REASONCODEID
        guidValue = Nothing
        ' Copied on success only.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_REASONCODEID", guidValue) Then
            Me.EDUCATIONALHISTORY_REASONCODEID = guidValue
        End If

        'ADDRESS_DONOTMAILREASONCODEID
        guidValue = Nothing
        ' Read whatever ADDRESS_DONOTMAIL holds.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", guidValue) Then
            Me.ADDRESS_DONOTMAILREASONCODEID = guidValue
        End If

        'PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
        guidValue = Nothing
        ' Read whatever PRIMARYBUSINESS_ADDRESS_DONOTMAIL holds.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", guidValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = guidValue
        End If

        'ALTERNATELOOKUPIDS
        value = Nothing
        ' ALTERNATELOOKUPIDS, the last collection, uses the same pattern.
        fieldvalue = Nothing
        ' A failed lookup leaves the array unchanged.
        If dfi.TryGetValue("ALTERNATELOOKUPIDS", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
            'Get the value
            value = fieldvalue.Value

            'Make sure there is a value
            If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then

                ' Late-bound Items access.
                value = value.Items
                ' Nothing Items keeps the existing array.
                If (value IsNot Nothing) Then
                    Dim ALTERNATELOOKUPIDSList As List(Of ConstituentBatchRowAddFormData.ALTERNATELOOKUPIDS_DATAITEM) = New List(Of ConstituentBatchRowAddFormData.ALTERNATELOOKUPIDS_DATAITEM)
                    For Each itm As DataFormItem In CType(value, IEnumerable)
                        Dim item As New ConstituentBatchRowAddFormData.ALTERNATELOOKUPIDS_DATAITEM
                        ' Reads ID, ALTERNATELOOKUPIDTYPECODEID and ALTERNATELOOKUPID.
                        item.SetValues(itm)
                        ALTERNATELOOKUPIDSList.Add(item)
                    Next
                    ' The array replaces ALTERNATELOOKUPIDS whole; duplicate lookup ids are kept
                    ' as stored.
                    value = ALTERNATELOOKUPIDSList.ToArray
                    ' The cast only restores the static array type.
                    Me.ALTERNATELOOKUPIDS = CType(value, ConstituentBatchRowAddFormData.ALTERNATELOOKUPIDS_DATAITEM())
                End If

            End If

        End If

    End Sub'SetValues

    ''' <exclude />
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' A fresh item is filled property by property. Each value is written under the same name
        ' SetValues reads, so loading the result restores the same properties.
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

        'Declaring a value object
        Dim value As Object = Nothing

        'ISORGANIZATION
        value = Me.ISORGANIZATION
        ' The enum goes in as an enum value; SetValues later reads this field into a Byte before
        ' casting it back.
        dfi.SetValueIfNotNull("ISORGANIZATION", value)

        'KEYNAME
        value = Me.KEYNAME
        ' A Nothing string boxes to Nothing, so an unset KEYNAME reaches SetValueIfNotNull as
        ' Nothing.
        dfi.SetValueIfNotNull("KEYNAME", value)

        'FIRSTNAME
        value = Me.FIRSTNAME
        ' Handled like KEYNAME.
        dfi.SetValueIfNotNull("FIRSTNAME", value)

        'MIDDLENAME
        value = Me.MIDDLENAME
        dfi.SetValueIfNotNull("MIDDLENAME", value)

        'MAIDENNAME
        value = Me.MAIDENNAME
        dfi.SetValueIfNotNull("MAIDENNAME", value)

        'NICKNAME
        value = Me.NICKNAME
        dfi.SetValueIfNotNull("NICKNAME", value)

        'TITLECODEID
        value = Me.TITLECODEID
        ' A Nullable Guid with no value boxes to Nothing; with a value it boxes to the Guid
        ' itself.
        dfi.SetValueIfNotNull("TITLECODEID", value)

        'SUFFIXCODEID
        value = Me.SUFFIXCODEID
        dfi.SetValueIfNotNull("SUFFIXCODEID", value)

        'BIRTHDATE
        value = Me.BIRTHDATE.ToStorageString
        ' BIRTHDATE is passed as text, never as a FuzzyDate object.
        dfi.SetValueIfNotNull("BIRTHDATE", value)

        'GENDERCODE
        value = Me.GENDERCODE
        ' Unknown is still a value, so GENDERCODE is always passed on.
        dfi.SetValueIfNotNull("GENDERCODE", value)

        'WEBADDRESS
        value = Me.WEBADDRESS
        dfi.SetValueIfNotNull("WEBADDRESS", value)

        'INDUSTRYCODEID
        value = Me.INDUSTRYCODEID
        dfi.SetValueIfNotNull("INDUSTRYCODEID", value)

        'PARENTCORPID
        value = Me.PARENTCORPID
        dfi.SetValueIfNotNull("PARENTCORPID", value)

        'NUMEMPLOYEES
        value = Me.NUMEMPLOYEES
        ' Because the field starts at 0, a row that never set NUMEMPLOYEES still writes 0 here.
        dfi.SetValueIfNotNull("NUMEMPLOYEES", value)

        'NUMSUBSIDIARIES
        value = Me.NUMSUBSIDIARIES
        ' Same as NUMEMPLOYEES: 0 unless set to Nothing.
        dfi.SetValueIfNotNull("NUMSUBSIDIARIES", value)

        'ADDRESS_ADDRESSTYPECODEID
        value = Me.ADDRESS_ADDRESSTYPECODEID
        dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", value)

        'ADDRESS_COUNTRYID
        value = Me.ADDRESS_COUNTRYID
        dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", value)

        'ADDRESS_ADDRESSBLOCK
        value = Me.ADDRESS_ADDRESSBLOCK
        dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", value)

        'ADDRESS_CITY
        value = Me.ADDRESS_CITY
        dfi.SetValueIfNotNull("ADDRESS_CITY", value)

        'ADDRESS_STATEID
        value = Me.ADDRESS_STATEID
        dfi.SetValueIfNotNull("ADDRESS_STATEID", value)

        'ADDRESS_POSTCODE
        value = Me.ADDRESS_POSTCODE
        dfi.SetValueIfNotNull("ADDRESS_POSTCODE", value)

        'ADDRESS_DONOTMAIL
        value = Me.ADDRESS_DONOTMAIL
        ' Starts False with a value, so it is passed even when never touched.
        dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", value)

        'ADDRESS_COUNTYCODEID
        value = Me.ADDRESS_COUNTYCODEID
        dfi.SetValueIfNotNull("ADDRESS_COUNTYCODEID", value)

        'ADDRESS_OMITFROMVALIDATION
        value = Me.ADDRESS_OMITFROMVALIDATION
        ' Starts False with a value, so it is passed even when never touched.
        dfi.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", value)

        'ADDRESS_CONGRESSIONALDISTRICTCODEID
        value = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID
        dfi.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", value)

        'ADDRESS_STATEHOUSEDISTRICTCODEID
        value = Me.ADDRESS_STATEHOUSEDISTRICTCODEID
        dfi.SetValueIfNotNull("ADDRESS_STATEHOUSEDISTRICTCODEID", value)

        'ADDRESS_STATESENATEDISTRICTCODEID
        value = Me.ADDRESS_STATESENATEDISTRICTCODEID
        dfi.SetValueIfNotNull("ADDRESS_STATESENATEDISTRICTCODEID", value)

        'ADDRESS_LOCALPRECINCTCODEID
        value = Me.ADDRESS_LOCALPRECINCTCODEID
        dfi.SetValueIfNotNull("ADDRESS_LOCALPRECINCTCODEID", value)

        'ADDRESS_INFOSOURCECODEID
        value = Me.ADDRESS_INFOSOURCECODEID
        dfi.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", value)

        'ADDRESS_REGIONCODEID
        value = Me.ADDRESS_REGIONCODEID
        dfi.SetValueIfNotNull("ADDRESS_REGIONCODEID", value)

        'ADDRESS_VALIDATIONMESSAGE
        value = Me.ADDRESS_VALIDATIONMESSAGE
        dfi.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", value)

        'ADDRESS_LASTVALIDATIONATTEMPTDATE
        value = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE
        ' A Date? without a value boxes to Nothing; with one it boxes to the Date.
        dfi.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", value)

        'ADDRESS_CERTIFICATIONDATA
        value = Me.ADDRESS_CERTIFICATIONDATA
        ' Passed as a boxed integer, 0 by default.
        dfi.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", value)

        'PHONES
        value = Me.PHONES
        ' Only the Nothing test can be false here, because a typed array field never holds DBNull.
        If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
            ' Each phone becomes its own DataFormItem.
            Dim PHONESList As New List(Of DataFormItem)
            ' Each element is used as a PHONES_DATAITEM; a Nothing element fails when its build
            ' method is called.
            For Each itm As ConstituentBatchRowAddFormData.PHONES_DATAITEM In CType(value, IEnumerable)
                ' The nested method is Friend, because a Private member of the nested class would
                ' not be reachable from this outer class.
                Dim item As DataFormItem = itm.BuildDataFormItemForSave
                PHONESList.Add(item)
            Next
            ' One DataFormItem per phone, in array order; an empty PHONES gives an empty array.
            value = PHONESList.ToArray
        End If
        ' PHONES is written as an array of DataFormItems, which SetValues reads back through
        ' Items.
        dfi.SetValueIfNotNull("PHONES", value)

        'EMAILADDRESS_EMAILADDRESSTYPECODEID
        value = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
        dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", value)

        'EMAILADDRESS_EMAILADDRESS
        value = Me.EMAILADDRESS_EMAILADDRESS
        dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", value)

        'CUSTOMIDENTIFIER
        value = Me.CUSTOMIDENTIFIER
        dfi.SetValueIfNotNull("CUSTOMIDENTIFIER", value)

        'SEQUENCE
        value = Me.SEQUENCE
        ' SEQUENCE has no default, so a new row passes Nothing.
        dfi.SetValueIfNotNull("SEQUENCE", value)

        'ADDRESS_CART
        value = Me.ADDRESS_CART
        dfi.SetValueIfNotNull("ADDRESS_CART", value)

        'ADDRESS_DPC
        value = Me.ADDRESS_DPC
        dfi.SetValueIfNotNull("ADDRESS_DPC", value)

        'ADDRESS_LOT
        value = Me.ADDRESS_LOT
        dfi.SetValueIfNotNull("ADDRESS_LOT", value)

        'ADDRESS_STARTDATE
        value = Me.ADDRESS_STARTDATE.ToStorageString
        ' Always passed as text.
        dfi.SetValueIfNotNull("ADDRESS_STARTDATE", value)

        'ADDRESS_ENDDATE
        value = Me.ADDRESS_ENDDATE.ToStorageString
        dfi.SetValueIfNotNull("ADDRESS_ENDDATE", value)

        'PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
        value = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", value)

        'PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
        value = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
        dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", value)

        'PRIMARYSALUTATION_NAMEFORMATTYPECODEID
        value = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", value)

        'PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
        value = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
        dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", value)

        'ISDECEASED
        value = Me.ISDECEASED
        ' Starts False with a value, so it is always passed unless set to Nothing.
        dfi.SetValueIfNotNull("ISDECEASED", value)

        'DECEASEDDATE
        value = Me.DECEASEDDATE.ToStorageString
        dfi.SetValueIfNotNull("DECEASEDDATE", value)

        'EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
        value = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", value)

        'EDUCATIONALHISTORY_ISPRIMARYRECORD
        value = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", value)

        'EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID
        value = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID", value)

        'EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID
        value = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID", value)

        'EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
        value = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
        ' Enum value passed as is; SetValues reads it back as a byte.
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", value)

        'EDUCATIONALHISTORY_CLASSOF
        value = Me.EDUCATIONALHISTORY_CLASSOF
        ' 0 by default because of the "0" initializer.
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", value)

        'EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
        value = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", value)

        'EDUCATIONALHISTORY_GPA
        value = Me.EDUCATIONALHISTORY_GPA
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_GPA", value)

        'EDUCATIONALHISTORY_STARTDATE
        value = Me.EDUCATIONALHISTORY_STARTDATE.ToStorageString
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", value)

        'EDUCATIONALHISTORY_ENDDATE
        value = Me.EDUCATIONALHISTORY_ENDDATE.ToStorageString
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ENDDATE", value)

        'EDUCATIONALHISTORY_KNOWNNAME
        value = Me.EDUCATIONALHISTORY_KNOWNNAME
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_KNOWNNAME", value)

        'EDUCATIONALHISTORY_FRATERNITY
        value = Me.EDUCATIONALHISTORY_FRATERNITY
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_FRATERNITY", value)

        'SPOUSEID
        value = Me.SPOUSEID
        dfi.SetValueIfNotNull("SPOUSEID", value)

        'SPOUSE_RELATIONSHIPTYPECODEID
        value = Me.SPOUSE_RELATIONSHIPTYPECODEID
        dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", value)

        'SPOUSE_RECIPROCALTYPECODEID
        value = Me.SPOUSE_RECIPROCALTYPECODEID
        dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", value)

        'SPOUSE_KEYNAME
        value = Me.SPOUSE_KEYNAME
        dfi.SetValueIfNotNull("SPOUSE_KEYNAME", value)

        'SPOUSE_FIRSTNAME
        value = Me.SPOUSE_FIRSTNAME
        dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", value)

        'SPOUSE_MIDDLENAME
        value = Me.SPOUSE_MIDDLENAME
        dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", value)

        'SPOUSE_MAIDENNAME
        value = Me.SPOUSE_MAIDENNAME
        dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", value)

        'SPOUSE_NICKNAME
        value = Me.SPOUSE_NICKNAME
        dfi.SetValueIfNotNull("SPOUSE_NICKNAME", value)

        'SPOUSE_TITLECODEID
        value = Me.SPOUSE_TITLECODEID
        dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", value)

        'SPOUSE_SUFFIXCODEID
        value = Me.SPOUSE_SUFFIXCODEID
        dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", value)

        'SPOUSE_GENDERCODE
        value = Me.SPOUSE_GENDERCODE
        ' The spouse enum is passed as its own type.
        dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", value)

        'SPOUSE_BIRTHDATE
        value = Me.SPOUSE_BIRTHDATE.ToStorageString
        dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", value)

        'SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
        value = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
        dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", value)

        'SPOUSE_EMAILADDRESS_EMAILADDRESS
        value = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS
        dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", value)

        'SPOUSE_COPY_ADDRESS
        value = Me.SPOUSE_COPY_ADDRESS
        dfi.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", value)

        'SPOUSE_COPY_PHONENUMBER
        value = Me.SPOUSE_COPY_PHONENUMBER
        dfi.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", value)

        'SPOUSE_COPY_EMAILADDRESS
        value = Me.SPOUSE_COPY_EMAILADDRESS
        dfi.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", value)

        'PRIMARYBUSINESSID
        value = Me.PRIMARYBUSINESSID
        dfi.SetValueIfNotNull("PRIMARYBUSINESSID", value)

        'PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
        value = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", value)

        'PRIMARYBUSINESS_RECIPROCALTYPECODEID
        value = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", value)

        'PRIMARYBUSINESS_KEYNAME
        value = Me.PRIMARYBUSINESS_KEYNAME
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", value)

        'PRIMARYBUSINESS_PHONE_PHONETYPECODEID
        value = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", value)

        'PRIMARYBUSINESS_PHONE_NUMBER
        value = Me.PRIMARYBUSINESS_PHONE_NUMBER
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", value)

        'PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
        value = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", value)

        'PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
        value = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", value)

        'PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
        value = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", value)

        'PRIMARYBUSINESS_ADDRESS_COUNTRYID
        value = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", value)

        'PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
        value = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", value)

        'PRIMARYBUSINESS_ADDRESS_CITY
        value = Me.PRIMARYBUSINESS_ADDRESS_CITY
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", value)

        'PRIMARYBUSINESS_ADDRESS_STATEID
        value = Me.PRIMARYBUSINESS_ADDRESS_STATEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", value)

        'PRIMARYBUSINESS_ADDRESS_POSTCODE
        value = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", value)

        'PRIMARYBUSINESS_ADDRESS_CART
        value = Me.PRIMARYBUSINESS_ADDRESS_CART
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", value)

        'PRIMARYBUSINESS_ADDRESS_DPC
        value = Me.PRIMARYBUSINESS_ADDRESS_DPC
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", value)

        'PRIMARYBUSINESS_ADDRESS_LOT
        value = Me.PRIMARYBUSINESS_ADDRESS_LOT
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", value)

        'PRIMARYBUSINESS_ADDRESS_DONOTMAIL
        value = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL
        ' False by default.
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", value)

        'PRIMARYBUSINESS_INDUSTRYCODEID
        value = Me.PRIMARYBUSINESS_INDUSTRYCODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", value)

        'PRIMARYBUSINESS_NUMEMPLOYEES
        value = Me.PRIMARYBUSINESS_NUMEMPLOYEES
        ' 0 by default.
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", value)

        'PRIMARYBUSINESS_NUMSUBSIDIARIES
        value = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES
        ' 0 by default.
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", value)

        'PRIMARYBUSINESS_WEBADDRESS
        value = Me.PRIMARYBUSINESS_WEBADDRESS
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", value)

        'PRIMARYBUSINESS_PARENTCORPID
        value = Me.PRIMARYBUSINESS_PARENTCORPID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", value)

        'CONSTITUENCY
        value = Me.CONSTITUENCY
        ' Only the Nothing test matters for a typed array.
        If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
            Dim CONSTITUENCYList As New List(Of DataFormItem)
            ' Each element's Friend build method produces its DataFormItem.
            For Each itm As ConstituentBatchRowAddFormData.CONSTITUENCY_DATAITEM In CType(value, IEnumerable)
                Dim item As DataFormItem = itm.BuildDataFormItemForSave
                CONSTITUENCYList.Add(item)
            Next
            ' Kept in array order.
            value = CONSTITUENCYList.ToArray
        End If
        ' Written as a DataFormItem array.
        dfi.SetValueIfNotNull("CONSTITUENCY", value)

        'INTEREST
        value = Me.INTEREST
        ' Nothing is passed through unchanged.
        If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
            Dim INTERESTList As New List(Of DataFormItem)
            For Each itm As ConstituentBatchRowAddFormData.INTEREST_DATAITEM In CType(value, IEnumerable)
                Dim item As DataFormItem = itm.BuildDataFormItemForSave
                INTERESTList.Add(item)
            Next
            ' Kept in array order.
            value = INTERESTList.ToArray
        End If
        ' Written as a DataFormItem array.
        dfi.SetValueIfNotNull("INTEREST", value)

        'EDUCATIONALMAJOR
        value = Me.EDUCATIONALMAJOR
        ' Nothing is passed through unchanged.
        If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
            Dim EDUCATIONALMAJORList As New List(Of DataFormItem)
            For Each itm As ConstituentBatchRowAddFormData.EDUCATIONALMAJOR_DATAITEM In CType(value, IEnumerable)
                Dim item As DataFormItem = itm.BuildDataFormItemForSave
                EDUCATIONALMAJORList.Add(item)
            Next
            ' Kept in array order.
            value = EDUCATIONALMAJORList.ToArray
        End If
        dfi.SetValueIfNotNull("EDUCATIONALMAJOR", value)

        'EDUCATIONALMINOR
        value = Me.EDUCATIONALMINOR
        ' Nothing is passed through unchanged.
        If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
            Dim EDUCATIONALMINORList As New List(Of DataFormItem)
            For Each itm As ConstituentBatchRowAddFormData.EDUCATIONALMINOR_DATAITEM In CType(value, IEnumerable)
                Dim item As DataFormItem = itm.BuildDataFormItemForSave
                EDUCATIONALMINORList.Add(item)
            Next
            ' Kept in array order.
            value = EDUCATIONALMINORList.ToArray
        End If
        dfi.SetValueIfNotNull("EDUCATIONALMINOR", value)

        'CONSTIT_SECURITY_ATTRIBUTEID
        value = Me.CONSTIT_SECURITY_ATTRIBUTEID
        dfi.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", value)

        'GROUPTYPEID
        value = Me.GROUPTYPEID
        dfi.SetValueIfNotNull("GROUPTYPEID", value)

        'GROUPSTARTDATE
        value = Me.GROUPSTARTDATE
        dfi.SetValueIfNotNull("GROUPSTARTDATE", value)

        'GROUPDESCRIPTION
        value = Me.GROUPDESCRIPTION
        dfi.SetValueIfNotNull("GROUPDESCRIPTION", value)

        'GROUPMEMBERS
        value = Me.GROUPMEMBERS
        ' Nothing is passed through unchanged.
        If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
            Dim GROUPMEMBERSList As New List(Of DataFormItem)
            For Each itm As ConstituentBatchRowAddFormData.GROUPMEMBERS_DATAITEM In CType(value, IEnumerable)
                Dim item As DataFormItem = itm.BuildDataFormItemForSave
                GROUPMEMBERSList.Add(item)
            Next
            ' Kept in array order.
            value = GROUPMEMBERSList.ToArray
        End If
        dfi.SetValueIfNotNull("GROUPMEMBERS", value)

        'EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
        value = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", value)

        'EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
        value = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", value)

        'EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
        value = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", value)

        'EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
        value = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", value)

        'EDUCATIONALHISTORY_PREFERREDCLASSYEAR
        value = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", value)

        'EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
        value = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", value)

        'EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE
        value = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.ToStorageString
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", value)

        'EDUCATIONALHISTORY_COMMENT
        value = Me.EDUCATIONALHISTORY_COMMENT
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_COMMENT", value)

        'AFFILIATEDADDITIONALINFORMATION
        value = Me.AFFILIATEDADDITIONALINFORMATION
        ' Nothing is passed through unchanged.
        If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
            Dim AFFILIATEDADDITIONALINFORMATIONList As New List(Of DataFormItem)
            For Each itm As ConstituentBatchRowAddFormData.AFFILIATEDADDITIONALINFORMATION_DATAITEM In CType(value, IEnumerable)
                Dim item As DataFormItem = itm.BuildDataFormItemForSave
                AFFILIATEDADDITIONALINFORMATIONList.Add(item)
            Next
            ' Kept in array order.
            value = AFFILIATEDADDITIONALINFORMATIONList.ToArray
        End If
        dfi.SetValueIfNotNull("AFFILIATEDADDITIONALINFORMATION", value)

        'UNAFFILIATEDADDITIONALINFORMATION
        value = Me.UNAFFILIATEDADDITIONALINFORMATION
        ' Nothing is passed through unchanged.
        If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
            Dim UNAFFILIATEDADDITIONALINFORMATIONList As New List(Of DataFormItem)
            For Each itm As ConstituentBatchRowAddFormData.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM In CType(value, IEnumerable)
                Dim item As DataFormItem = itm.BuildDataFormItemForSave
                UNAFFILIATEDADDITIONALINFORMATIONList.Add(item)
            Next
            ' Kept in array order.
            value = UNAFFILIATEDADDITIONALINFORMATIONList.ToArray
        End If
        dfi.SetValueIfNotNull("UNAFFILIATEDADDITIONALINFORMATION", value)

        'EDUCATIONALINVOLVEMENT
        value = Me.EDUCATIONALINVOLVEMENT
        ' Nothing is passed through unchanged.
        If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
            Dim EDUCATIONALINVOLVEMENTList As New List(Of DataFormItem)
            For Each itm As ConstituentBatchRowAddFormData.EDUCATIONALINVOLVEMENT_DATAITEM In CType(value, IEnumerable)
                ' The nested build method also converts its two FuzzyDate fields to text.
                Dim item As DataFormItem = itm.BuildDataFormItemForSave
                EDUCATIONALINVOLVEMENTList.Add(item)
            Next
            ' Kept in array order.
            value = EDUCATIONALINVOLVEMENTList.ToArray
        End If
        dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENT", value)

        'EDUCATIONALHISTORY_DATEGRADUATED
        value = Me.EDUCATIONALHISTORY_DATEGRADUATED.ToStorageString
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_DATEGRADUATED", value)

        'EDUCATIONALHISTORY_DATELEFT
        value = Me.EDUCATIONALHISTORY_DATELEFT.ToStorageString
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_DATELEFT", value)

        'EDUCATIONALHISTORY_LEVELCODEID
        value = Me.EDUCATIONALHISTORY_LEVELCODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_LEVELCODEID", value)

        'EDUCATIONALHISTORY_REASONCODEID
        value = Me.EDUCATIONALHISTORY_REASONCODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_REASONCODEID", value)

        'ADDRESS_DONOTMAILREASONCODEID
        value = Me.ADDRESS_DONOTMAILREASONCODEID
        dfi.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", value)

        'PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
        value = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", value)

        'ALTERNATELOOKUPIDS
        value = Me.ALTERNATELOOKUPIDS
        ' Nothing is passed through unchanged.
        If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
            Dim ALTERNATELOOKUPIDSList As New List(Of DataFormItem)
            For Each itm As ConstituentBatchRowAddFormData.ALTERNATELOOKUPIDS_DATAITEM In CType(value, IEnumerable)
                Dim item As DataFormItem = itm.BuildDataFormItemForSave
                ALTERNATELOOKUPIDSList.Add(item)
            Next
            ' Kept in array order.
            value = ALTERNATELOOKUPIDSList.ToArray
        End If
        dfi.SetValueIfNotNull("ALTERNATELOOKUPIDS", value)

        ' The returned item is newly built, so later property changes on this object do not show
        ' up in it.
        Return dfi
    End Function'BuildDataFormItemForSave


    ''' <exclude/>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' Routes straight to SetValues, so it merges in the same way: fields missing from
        ' dataFormItem keep their current values, and Nothing is ignored.
        SetValues(dataFormItem)
    End Sub

    '''<exclude />
    Public NotInheritable Class PHONES_DATAITEM

        'ID
        Private _ID As System.Nullable(Of Guid)

        'PHONETYPECODEID
        Private _PHONETYPECODEID As System.Nullable(Of Guid)

        'NUMBER
        Private _NUMBER As String

        'ISPRIMARY
        Private _ISPRIMARY As System.Nullable(Of Boolean)

        'SEQUENCE
        Private _SEQUENCE As System.Nullable(Of Integer)

        ''' <exclude />
        Public Sub New()
            ' Phone entries start with every field empty; unlike the outer row, no field here has
            ' an initializer.
            MyBase.New
        End Sub

        ''' <summary>
        ''' ID
        ''' </summary>
        Public Property [ID] As System.Nullable(Of Guid)
            Get
                ' Has no value until loaded or set; on save it boxes to Nothing while empty.
                Return _ID
            End Get
            Set(value As System.Nullable(Of Guid))
                _ID = value
            End Set
        End Property'ID

        ''' <summary>
        ''' PHONETYPECODEID
        ''' </summary>
        Public Property [PHONETYPECODEID] As System.Nullable(Of Guid)
            Get
                ' Phone type code reference.
                Return _PHONETYPECODEID
            End Get
            Set(value As System.Nullable(Of Guid))
                _PHONETYPECODEID = value
            End Set
        End Property'PHONETYPECODEID

        ''' <summary>
        ''' NUMBER
        ''' </summary>
        Public Property [NUMBER] As String
            Get
                ' Phone number text, not parsed or formatted.
                Return _NUMBER
            End Get
            Set(value As String)
                _NUMBER = value
            End Set
        End Property'NUMBER

        ''' <summary>
        ''' ISPRIMARY
        ''' </summary>
        Public Property [ISPRIMARY] As System.Nullable(Of Boolean)
            Get
                ' No default, so a phone loaded without ISPRIMARY has no value here rather than
                ' False.
                Return _ISPRIMARY
            End Get
            Set(value As System.Nullable(Of Boolean))
                _ISPRIMARY = value
            End Set
        End Property'ISPRIMARY

        ''' <summary>
        ''' SEQUENCE
        ''' </summary>
        Public Property [SEQUENCE] As System.Nullable(Of Integer)
            Get
                ' No default; loaded from text or a number.
                Return _SEQUENCE
            End Get
            Set(value As System.Nullable(Of Integer))
                _SEQUENCE = value
            End Set
        End Property'SEQUENCE

        ''' <summary>
        ''' Fills this phone from one element of the outer PHONES Items collection. Unlike the outer
        ''' SetValues, it has no Nothing guard, and its callers pass the loop elements directly.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            'Declaring a value object
            Dim value As Object = Nothing

            'Declaring a field-value object
            Dim fieldvalue As DataFormFieldValue = Nothing

            'Declaring String objects
            Dim stringValue As String = Nothing

            'Reading values
            Dim boolValue As Boolean = Nothing
            ' Declared as a non-nullable Guid, so a successful read always yields a value.
            Dim guidValue As Guid = Nothing

            'ID
            guidValue = Nothing
            ' ID is set only when the element carries it.
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If

            'PHONETYPECODEID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue) Then
                Me.PHONETYPECODEID = guidValue
            End If

            'NUMBER
            stringValue = Nothing
            ' Copied as read.
            If dfi.TryGetValueForPropertyAssignment("NUMBER", stringValue) Then
                Me.NUMBER = stringValue
            End If

            'ISPRIMARY
            boolValue = False
            ' boolValue is reset to False, but ISPRIMARY changes only on a successful read.
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) Then
                Me.ISPRIMARY = boolValue
            End If

            'SEQUENCE
            value = Nothing
            ' SEQUENCE uses the raw-value pattern so text and numbers both load.
            fieldvalue = Nothing
            ' A failed lookup leaves SEQUENCE without a value.
            If dfi.TryGetValue("SEQUENCE", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
                'Get the value
                value = fieldvalue.Value

                'Make sure there is a value
                If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                    If (TypeOf (value) Is String) Then
                        ' Text is parsed by DataListStringValueToInt.
                        Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(value, String))
                    Else
                        ' A boxed number is cast to Integer?.
                        Me.SEQUENCE = CType(value, Integer?)
                    End If

                End If

            End If

        End Sub'SetValues

        ''' <exclude />
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Builds one element of the outer PHONES array; the outer build method calls this once
            ' per phone.
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

            'Declaring a value object
            Dim value As Object = Nothing

            'ID
            value = Me.ID
            ' An ID without a value is passed as Nothing.
            dfi.SetValueIfNotNull("ID", value)

            'PHONETYPECODEID
            value = Me.PHONETYPECODEID
            dfi.SetValueIfNotNull("PHONETYPECODEID", value)

            'NUMBER
            value = Me.NUMBER
            dfi.SetValueIfNotNull("NUMBER", value)

            'ISPRIMARY
            value = Me.ISPRIMARY
            ' An ISPRIMARY without a value is passed as Nothing, not False.
            dfi.SetValueIfNotNull("ISPRIMARY", value)

            'SEQUENCE
            value = Me.SEQUENCE
            dfi.SetValueIfNotNull("SEQUENCE", value)

            ' Returned to the outer loop, which collects it in array order.
            Return dfi
        End Function'BuildDataFormItemForSave

    End Class'PHONES_DATAITEM

    '''<exclude />
    Public NotInheritable Class CONSTITUENCY_DATAITEM

        'ID
        Private _ID As System.Nullable(Of Guid)

        'CONSTITUENCYCODEID
        Private _CONSTITUENCYCODEID As System.Nullable(Of Guid)

        'DATEFROM
        Private _DATEFROM As System.Nullable(Of Date)

        'DATETO
        Private _DATETO As System.Nullable(Of Date)

        ''' <exclude />
        Public Sub New()
            ' Constituency entries start empty.
            MyBase.New
        End Sub

        ''' <summary>
        ''' ID
        ''' </summary>
        Public Property [ID] As System.Nullable(Of Guid)
            Get
                ' Has no value until loaded or set.
                Return _ID
            End Get
            Set(value As System.Nullable(Of Guid))
                _ID = value
            End Set
        End Property'ID

        ''' <summary>
        ''' CONSTITUENCYCODEID
        ''' </summary>
        Public Property [CONSTITUENCYCODEID] As System.Nullable(Of Guid)
            Get
                ' Constituency code reference.
                Return _CONSTITUENCYCODEID
            End Get
            Set(value As System.Nullable(Of Guid))
                _CONSTITUENCYCODEID = value
            End Set
        End Property'CONSTITUENCYCODEID

        ''' <summary>
        ''' DATEFROM
        ''' </summary>
        Public Property [DATEFROM] As System.Nullable(Of Date)
            Get
                ' Plain Date?, not a FuzzyDate, so no string parsing happens here.
                Return _DATEFROM
            End Get
            Set(value As System.Nullable(Of Date))
                _DATEFROM = value
            End Set
        End Property'DATEFROM

        ''' <summary>
        ''' DATETO
        ''' </summary>
        Public Property [DATETO] As System.Nullable(Of Date)
            Get
                ' Not compared with DATEFROM.
                Return _DATETO
            End Get
            Set(value As System.Nullable(Of Date))
                _DATETO = value
            End Set
        End Property'DATETO

        ''' <summary>
        ''' Fills one constituency entry from an element of the outer Items collection, with no
        ''' Nothing guard.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            'Declaring a value object
            Dim value As Object = Nothing

            'Declaring a field-value object
            Dim fieldvalue As DataFormFieldValue = Nothing

            'Reading values
            Dim dateValue As Date? = Nothing
            ' Non-nullable scratch Guid, so successful reads always yield a value.
            Dim guidValue As Guid = Nothing

            'ID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If

            'CONSTITUENCYCODEID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", guidValue) Then
                Me.CONSTITUENCYCODEID = guidValue
            End If

            'DATEFROM
            If dfi.TryGetValueForPropertyAssignment("DATEFROM", dateValue) Then
                ' DATEFROM and DATETO both read into the single dateValue local; each property
                ' changes only when its own read succeeds.
                Me.DATEFROM = dateValue
            End If

            'DATETO
            If dfi.TryGetValueForPropertyAssignment("DATETO", dateValue) Then
                ' Assigned without conversion.
                Me.DATETO = dateValue
            End If

        End Sub'SetValues

        ''' <exclude />
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Builds one element of the outer CONSTITUENCY array.
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

            'Declaring a value object
            Dim value As Object = Nothing

            'ID
            value = Me.ID
            dfi.SetValueIfNotNull("ID", value)

            'CONSTITUENCYCODEID
            value = Me.CONSTITUENCYCODEID
            dfi.SetValueIfNotNull("CONSTITUENCYCODEID", value)

            'DATEFROM
            value = Me.DATEFROM
            ' A Date? without a value boxes to Nothing.
            dfi.SetValueIfNotNull("DATEFROM", value)

            'DATETO
            value = Me.DATETO
            ' A Date? without a value boxes to Nothing.
            dfi.SetValueIfNotNull("DATETO", value)

            ' Collected by the outer loop in array order.
            Return dfi
        End Function'BuildDataFormItemForSave

    End Class'CONSTITUENCY_DATAITEM

    '''<exclude />
    Public NotInheritable Class INTEREST_DATAITEM

        'ID
        Private _ID As System.Nullable(Of Guid)

        'CONSTITUENTINTERESTCODEID
        Private _CONSTITUENTINTERESTCODEID As System.Nullable(Of Guid)

        'NOTE
        Private _NOTE As String

        ''' <exclude />
        Public Sub New()
            ' Interest entries start empty.
            MyBase.New
        End Sub

        ''' <summary>
        ''' ID
        ''' </summary>
        Public Property [ID] As System.Nullable(Of Guid)
            Get
                ' Has no value until loaded or set.
                Return _ID
            End Get
            Set(value As System.Nullable(Of Guid))
                _ID = value
            End Set
        End Property'ID

        ''' <summary>
        ''' CONSTITUENTINTERESTCODEID
        ''' </summary>
        Public Property [CONSTITUENTINTERESTCODEID] As System.Nullable(Of Guid)
            Get
                ' Interest code reference.
                Return _CONSTITUENTINTERESTCODEID
            End Get
            Set(value As System.Nullable(Of Guid))
                _CONSTITUENTINTERESTCODEID = value
            End Set
        End Property'CONSTITUENTINTERESTCODEID

        ''' <summary>
        ''' NOTE
        ''' </summary>
        Public Property [NOTE] As String
            Get
                ' Free-text note.
                Return _NOTE
            End Get
            Set(value As String)
                _NOTE = value
            End Set
        End Property'NOTE

        ''' <summary>
        ''' Fills one interest entry from an outer Items element, with no Nothing guard.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            'Declaring a value object
            Dim value As Object = Nothing

            'Declaring a field-value object
            Dim fieldvalue As DataFormFieldValue = Nothing

            'Declaring String objects
            Dim stringValue As String = Nothing

            'Reading values
            Dim guidValue As Guid = Nothing

            'ID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If

            'CONSTITUENTINTERESTCODEID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", guidValue) Then
                Me.CONSTITUENTINTERESTCODEID = guidValue
            End If

            'NOTE
            stringValue = Nothing
            ' Copied as read.
            If dfi.TryGetValueForPropertyAssignment("NOTE", stringValue) Then
                Me.NOTE = stringValue
            End If

        End Sub'SetValues

        ''' <exclude />
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Builds one element of the outer INTEREST array.
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

            'Declaring a value object
            Dim value As Object = Nothing

            'ID
            value = Me.ID
            dfi.SetValueIfNotNull("ID", value)

            'CONSTITUENTINTERESTCODEID
            value = Me.CONSTITUENTINTERESTCODEID
            dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", value)

            'NOTE
            value = Me.NOTE
            dfi.SetValueIfNotNull("NOTE", value)

            ' Collected by the outer loop in array order.
            Return dfi
        End Function'BuildDataFormItemForSave

    End Class'INTEREST_DATAITEM

    '''<exclude />
    Public NotInheritable Class EDUCATIONALMAJOR_DATAITEM

        'ID
        Private _ID As System.Nullable(Of Guid)

        'EDUCATIONALMAJORCODEID
        Private _EDUCATIONALMAJORCODEID As System.Nullable(Of Guid)

        'COMMENT
        Private _COMMENT As String

        ''' <exclude />
        Public Sub New()
            ' Major entries start empty.
            MyBase.New
        End Sub

        ''' <summary>
        ''' ID
        ''' </summary>
        Public Property [ID] As System.Nullable(Of Guid)
            Get
                ' Has no value until loaded or set.
                Return _ID
            End Get
            Set(value As System.Nullable(Of Guid))
                _ID = value
            End Set
        End Property'ID

        ''' <summary>
        ''' EDUCATIONALMAJORCODEID
        ''' </summary>
        Public Property [EDUCATIONALMAJORCODEID] As System.Nullable(Of Guid)
            Get
                ' Major code reference.
                Return _EDUCATIONALMAJORCODEID
            End Get
            Set(value As System.Nullable(Of Guid))
                _EDUCATIONALMAJORCODEID = value
            End Set
        End Property'EDUCATIONALMAJORCODEID

        ''' <summary>
        ''' COMMENT
        ''' </summary>
        Public Property [COMMENT] As String
            Get
                ' Free-text comment.
                Return _COMMENT
            End Get
            Set(value As String)
                _COMMENT = value
            End Set
        End Property'COMMENT

        ''' <summary>
        ''' Fills one major entry from an outer Items element.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            'Declaring a value object
            Dim value As Object = Nothing

            'Declaring a field-value object
            Dim fieldvalue As DataFormFieldValue = Nothing

            'Declaring String objects
            Dim stringValue As String = Nothing

            'Reading values
            Dim guidValue As Guid = Nothing

            'ID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If

            'EDUCATIONALMAJORCODEID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALMAJORCODEID", guidValue) Then
                Me.EDUCATIONALMAJORCODEID = guidValue
            End If

            'COMMENT
            stringValue = Nothing
            ' Copied as read.
            If dfi.TryGetValueForPropertyAssignment("COMMENT", stringValue) Then
                Me.COMMENT = stringValue
            End If

        End Sub'SetValues

        ''' <exclude />
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Builds one element of the outer EDUCATIONALMAJOR array.
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

            'Declaring a value object
            Dim value As Object = Nothing

            'ID
            value = Me.ID
            dfi.SetValueIfNotNull("ID", value)

            'EDUCATIONALMAJORCODEID
            value = Me.EDUCATIONALMAJORCODEID
            dfi.SetValueIfNotNull("EDUCATIONALMAJORCODEID", value)

            'COMMENT
            value = Me.COMMENT
            dfi.SetValueIfNotNull("COMMENT", value)

            ' Collected by the outer loop.
            Return dfi
        End Function'BuildDataFormItemForSave

    End Class'EDUCATIONALMAJOR_DATAITEM

    '''<exclude />
    Public NotInheritable Class EDUCATIONALMINOR_DATAITEM

        'ID
        Private _ID As System.Nullable(Of Guid)

        'EDUCATIONALMAJORCODEID
        Private _EDUCATIONALMAJORCODEID As System.Nullable(Of Guid)

        'COMMENT
        Private _COMMENT As String

        ''' <exclude />
        Public Sub New()
            ' Minor entries start empty.
            MyBase.New
        End Sub

        ''' <summary>
        ''' ID
        ''' </summary>
        Public Property [ID] As System.Nullable(Of Guid)
            Get
                ' Has no value until loaded or set.
                Return _ID
            End Get
            Set(value As System.Nullable(Of Guid))
                _ID = value
            End Set
        End Property'ID

        ''' <summary>
        ''' EDUCATIONALMAJORCODEID
        ''' </summary>
        Public Property [EDUCATIONALMAJORCODEID] As System.Nullable(Of Guid)
            Get
                ' The minor's code property is named EDUCATIONALMAJORCODEID and uses that key in
                ' both directions.
                Return _EDUCATIONALMAJORCODEID
            End Get
            Set(value As System.Nullable(Of Guid))
                _EDUCATIONALMAJORCODEID = value
            End Set
        End Property'EDUCATIONALMAJORCODEID

        ''' <summary>
        ''' COMMENT
        ''' </summary>
        Public Property [COMMENT] As String
            Get
                ' Free-text comment.
                Return _COMMENT
            End Get
            Set(value As String)
                _COMMENT = value
            End Set
        End Property'COMMENT

        ''' <summary>
        ''' Fills one minor entry from an outer Items element.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            'Declaring a value object
            Dim value As Object = Nothing

            'Declaring a field-value object
            Dim fieldvalue As DataFormFieldValue = Nothing

            'Declaring String objects
            Dim stringValue As String = Nothing

            'Reading values
            Dim guidValue As Guid = Nothing

            'ID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If

            'EDUCATIONALMAJORCODEID
            guidValue = Nothing
            ' Read under the same key name as the major item's code.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALMAJORCODEID", guidValue) Then
                Me.EDUCATIONALMAJORCODEID = guidValue
            End If

            'COMMENT
            stringValue = Nothing
            ' Copied as read.
            If dfi.TryGetValueForPropertyAssignment("COMMENT", stringValue) Then
                Me.COMMENT = stringValue
            End If

        End Sub'SetValues

        ''' <exclude />
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Builds one element of the outer EDUCATIONALMINOR array.
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

            'Declaring a value object
            Dim value As Object = Nothing

            'ID
            value = Me.ID
            dfi.SetValueIfNotNull("ID", value)

            'EDUCATIONALMAJORCODEID
            value = Me.EDUCATIONALMAJORCODEID
            ' Written under EDUCATIONALMAJORCODEID, the key its SetValues reads.
            dfi.SetValueIfNotNull("EDUCATIONALMAJORCODEID", value)

            'COMMENT
            value = Me.COMMENT
            dfi.SetValueIfNotNull("COMMENT", value)

            ' Collected by the outer loop.
            Return dfi
        End Function'BuildDataFormItemForSave

    End Class'EDUCATIONALMINOR_DATAITEM

    '''<exclude />
    Public NotInheritable Class GROUPMEMBERS_DATAITEM

        'CONSTITUENTID
        Private _CONSTITUENTID As System.Nullable(Of Guid)

        'ISPRIMARY
        Private _ISPRIMARY As System.Nullable(Of Boolean)

        ''' <exclude />
        Public Sub New()
            ' Group member entries start empty.
            MyBase.New
        End Sub

        ''' <summary>
        ''' CONSTITUENTID
        ''' </summary>
        Public Property [CONSTITUENTID] As System.Nullable(Of Guid)
            Get
                ' Member reference; it has no value until loaded or set.
                Return _CONSTITUENTID
            End Get
            Set(value As System.Nullable(Of Guid))
                _CONSTITUENTID = value
            End Set
        End Property'CONSTITUENTID

        ''' <summary>
        ''' ISPRIMARY
        ''' </summary>
        Public Property [ISPRIMARY] As System.Nullable(Of Boolean)
            Get
                ' No default, so it saves as Nothing when unset.
                Return _ISPRIMARY
            End Get
            Set(value As System.Nullable(Of Boolean))
                _ISPRIMARY = value
            End Set
        End Property'ISPRIMARY

        ''' <summary>
        ''' Fills one member from an outer Items element. It has no ID field, so members are
        ''' identified only by CONSTITUENTID.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            'Declaring a value object
            Dim value As Object = Nothing

            'Declaring a field-value object
            Dim fieldvalue As DataFormFieldValue = Nothing

            'Reading values
            Dim boolValue As Boolean = Nothing
            Dim guidValue As Guid = Nothing

            'CONSTITUENTID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
                Me.CONSTITUENTID = guidValue
            End If

            'ISPRIMARY
            boolValue = False
            ' Changes only on a successful read.
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) Then
                Me.ISPRIMARY = boolValue
            End If

        End Sub'SetValues

        ''' <exclude />
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Builds one element of the outer GROUPMEMBERS array.
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

            'Declaring a value object
            Dim value As Object = Nothing

            'CONSTITUENTID
            value = Me.CONSTITUENTID
            dfi.SetValueIfNotNull("CONSTITUENTID", value)

            'ISPRIMARY
            value = Me.ISPRIMARY
            dfi.SetValueIfNotNull("ISPRIMARY", value)

            ' Collected by the outer loop.
            Return dfi
        End Function'BuildDataFormItemForSave

    End Class'GROUPMEMBERS_DATAITEM

    '''<exclude />
    Public NotInheritable Class AFFILIATEDADDITIONALINFORMATION_DATAITEM

        'ID
        Private _ID As System.Nullable(Of Guid)

        'ACADEMICCATALOGCOLLEGEID
        Private _ACADEMICCATALOGCOLLEGEID As System.Nullable(Of Guid)

        'ACADEMICCATALOGDEPARTMENTID
        Private _ACADEMICCATALOGDEPARTMENTID As System.Nullable(Of Guid)

        'ACADEMICCATALOGDEGREETYPEID
        Private _ACADEMICCATALOGDEGREETYPEID As System.Nullable(Of Guid)

        ''' <exclude />
        Public Sub New()
            ' Affiliated entries start empty.
            MyBase.New
        End Sub

        ''' <summary>
        ''' ID
        ''' </summary>
        Public Property [ID] As System.Nullable(Of Guid)
            Get
                ' Has no value until loaded or set.
                Return _ID
            End Get
            Set(value As System.Nullable(Of Guid))
                _ID = value
            End Set
        End Property'ID

        ''' <summary>
        ''' ACADEMICCATALOGCOLLEGEID
        ''' </summary>
        Public Property [ACADEMICCATALOGCOLLEGEID] As System.Nullable(Of Guid)
            Get
                ' Catalog college reference.
                Return _ACADEMICCATALOGCOLLEGEID
            End Get
            Set(value As System.Nullable(Of Guid))
                _ACADEMICCATALOGCOLLEGEID = value
            End Set
        End Property'ACADEMICCATALOGCOLLEGEID

        ''' <summary>
        ''' ACADEMICCATALOGDEPARTMENTID
        ''' </summary>
        Public Property [ACADEMICCATALOGDEPARTMENTID] As System.Nullable(Of Guid)
            Get
                ' Catalog department reference, not checked against the college.
                Return _ACADEMICCATALOGDEPARTMENTID
            End Get
            Set(value As System.Nullable(Of Guid))
                _ACADEMICCATALOGDEPARTMENTID = value
            End Set
        End Property'ACADEMICCATALOGDEPARTMENTID

        ''' <summary>
        ''' ACADEMICCATALOGDEGREETYPEID
        ''' </summary>
        Public Property [ACADEMICCATALOGDEGREETYPEID] As System.Nullable(Of Guid)
            Get
                ' Catalog degree type reference.
                Return _ACADEMICCATALOGDEGREETYPEID
            End Get
            Set(value As System.Nullable(Of Guid))
                _ACADEMICCATALOGDEGREETYPEID = value
            End Set
        End Property'ACADEMICCATALOGDEGREETYPEID

        ''' <summary>
        ''' Fills one affiliated entry from an outer Items element.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            'Declaring a value object
            Dim value As Object = Nothing

            'Declaring a field-value object
            Dim fieldvalue As DataFormFieldValue = Nothing

            'Reading values
            Dim guidValue As Guid = Nothing

            'ID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If

            'ACADEMICCATALOGCOLLEGEID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", guidValue) Then
                Me.ACADEMICCATALOGCOLLEGEID = guidValue
            End If

            'ACADEMICCATALOGDEPARTMENTID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", guidValue) Then
                Me.ACADEMICCATALOGDEPARTMENTID = guidValue
            End If

            'ACADEMICCATALOGDEGREETYPEID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEGREETYPEID", guidValue) Then
                Me.ACADEMICCATALOGDEGREETYPEID = guidValue
            End If

        End Sub'SetValues

        ''' <exclude />
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Builds one element of the outer AFFILIATEDADDITIONALINFORMATION array.
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

            'Declaring a value object
            Dim value As Object = Nothing

            'ID
            value = Me.ID
            dfi.SetValueIfNotNull("ID", value)

            'ACADEMICCATALOGCOLLEGEID
            value = Me.ACADEMICCATALOGCOLLEGEID
            dfi.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", value)

            'ACADEMICCATALOGDEPARTMENTID
            value = Me.ACADEMICCATALOGDEPARTMENTID
            dfi.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", value)

            'ACADEMICCATALOGDEGREETYPEID
            value = Me.ACADEMICCATALOGDEGREETYPEID
            dfi.SetValueIfNotNull("ACADEMICCATALOGDEGREETYPEID", value)

            ' Collected by the outer loop.
            Return dfi
        End Function'BuildDataFormItemForSave

    End Class'AFFILIATEDADDITIONALINFORMATION_DATAITEM

    '''<exclude />
    Public NotInheritable Class UNAFFILIATEDADDITIONALINFORMATION_DATAITEM

        'ID
        Private _ID As System.Nullable(Of Guid)

        'EDUCATIONALCOLLEGECODEID
        Private _EDUCATIONALCOLLEGECODEID As System.Nullable(Of Guid)

        'EDUCATIONALDEPARTMENTCODEID
        Private _EDUCATIONALDEPARTMENTCODEID As System.Nullable(Of Guid)

        'EDUCATIONALDEGREETYPECODEID
        Private _EDUCATIONALDEGREETYPECODEID As System.Nullable(Of Guid)

        ''' <exclude />
        Public Sub New()
            ' Unaffiliated entries start empty.
            MyBase.New
        End Sub

        ''' <summary>
        ''' ID
        ''' </summary>
        Public Property [ID] As System.Nullable(Of Guid)
            Get
                ' Has no value until loaded or set.
                Return _ID
            End Get
            Set(value As System.Nullable(Of Guid))
                _ID = value
            End Set
        End Property'ID

        ''' <summary>
        ''' EDUCATIONALCOLLEGECODEID
        ''' </summary>
        Public Property [EDUCATIONALCOLLEGECODEID] As System.Nullable(Of Guid)
            Get
                ' College code reference, unlike the catalog id used by the affiliated item.
                Return _EDUCATIONALCOLLEGECODEID
            End Get
            Set(value As System.Nullable(Of Guid))
                _EDUCATIONALCOLLEGECODEID = value
            End Set
        End Property'EDUCATIONALCOLLEGECODEID

        ''' <summary>
        ''' EDUCATIONALDEPARTMENTCODEID
        ''' </summary>
        Public Property [EDUCATIONALDEPARTMENTCODEID] As System.Nullable(Of Guid)
            Get
                ' Department code reference.
                Return _EDUCATIONALDEPARTMENTCODEID
            End Get
            Set(value As System.Nullable(Of Guid))
                _EDUCATIONALDEPARTMENTCODEID = value
            End Set
        End Property'EDUCATIONALDEPARTMENTCODEID

        ''' <summary>
        ''' EDUCATIONALDEGREETYPECODEID
        ''' </summary>
        Public Property [EDUCATIONALDEGREETYPECODEID] As System.Nullable(Of Guid)
            Get
                ' Degree type code reference.
                Return _EDUCATIONALDEGREETYPECODEID
            End Get
            Set(value As System.Nullable(Of Guid))
                _EDUCATIONALDEGREETYPECODEID = value
            End Set
        End Property'EDUCATIONALDEGREETYPECODEID

        ''' <summary>
        ''' Fills one unaffiliated entry from an outer Items element.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            'Declaring a value object
            Dim value As Object = Nothing

            'Declaring a field-value object
            Dim fieldvalue As DataFormFieldValue = Nothing

            'Reading values
            Dim guidValue As Guid = Nothing

            'ID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If

            'EDUCATIONALCOLLEGECODEID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", guidValue) Then
                Me.EDUCATIONALCOLLEGECODEID = guidValue
            End If

            'EDUCATIONALDEPARTMENTCODEID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", guidValue) Then
                Me.EDUCATIONALDEPARTMENTCODEID = guidValue
            End If

            'EDUCATIONALDEGREETYPECODEID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEGREETYPECODEID", guidValue) Then
                Me.EDUCATIONALDEGREETYPECODEID = guidValue
            End If

        End Sub'SetValues

        ''' <exclude />
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Builds one element of the outer UNAFFILIATEDADDITIONALINFORMATION array.
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

            'Declaring a value object
            Dim value As Object = Nothing

            'ID
            value = Me.ID
            dfi.SetValueIfNotNull("ID", value)

            'EDUCATIONALCOLLEGECODEID
            value = Me.EDUCATIONALCOLLEGECODEID
            dfi.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", value)

            'EDUCATIONALDEPARTMENTCODEID
            value = Me.EDUCATIONALDEPARTMENTCODEID
            dfi.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", value)

            'EDUCATIONALDEGREETYPECODEID
            value = Me.EDUCATIONALDEGREETYPECODEID
            dfi.SetValueIfNotNull("EDUCATIONALDEGREETYPECODEID", value)

            ' Collected by the outer loop.
            Return dfi
        End Function'BuildDataFormItemForSave

    End Class'UNAFFILIATEDADDITIONALINFORMATION_DATAITEM

    '''<exclude />
    Public NotInheritable Class EDUCATIONALINVOLVEMENT_DATAITEM

        'ID
        Private _ID As System.Nullable(Of Guid)

        'EDUCATIONALINVOLVEMENTTYPECODEID
        Private _EDUCATIONALINVOLVEMENTTYPECODEID As System.Nullable(Of Guid)

        'NAME
        Private _NAME As String

        'DATEFROM
        Private _DATEFROM As Global.Eltelix.DorveTec.FuzzyDate

        'DATETO
        Private _DATETO As Global.Eltelix.DorveTec.FuzzyDate

        'EDUCATIONALINSTITUTIONID
        Private _EDUCATIONALINSTITUTIONID As System.Nullable(Of Guid)

        'COMMENT
        Private _COMMENT As String

        'EDUCATIONALINVOLVEMENTAWARDCODEID
        Private _EDUCATIONALINVOLVEMENTAWARDCODEID As System.Nullable(Of Guid)

        ''' <exclude />
        Public Sub New()
            ' Involvement entries start empty; DATEFROM and DATETO have no initializer here,
            ' unlike the outer row's FuzzyDate fields.
            MyBase.New
        End Sub

        ''' <summary>
        ''' ID
        ''' </summary>
        Public Property [ID] As System.Nullable(Of Guid)
            Get
                ' Has no value until loaded or set.
                Return _ID
            End Get
            Set(value As System.Nullable(Of Guid))
                _ID = value
            End Set
        End Property'ID

        ''' <summary>
        ''' EDUCATIONALINVOLVEMENTTYPECODEID
        ''' </summary>
        Public Property [EDUCATIONALINVOLVEMENTTYPECODEID] As System.Nullable(Of Guid)
            Get
                ' Involvement type code reference.
                Return _EDUCATIONALINVOLVEMENTTYPECODEID
            End Get
            Set(value As System.Nullable(Of Guid))
                _EDUCATIONALINVOLVEMENTTYPECODEID = value
            End Set
        End Property'EDUCATIONALINVOLVEMENTTYPECODEID

        ''' <summary>
        ''' NAME
        ''' </summary>
        Public Property [NAME] As String
            Get
                ' Free-text name.
                Return _NAME
            End Get
            Set(value As String)
                _NAME = value
            End Set
        End Property'NAME

        ''' <summary>
        ''' DATEFROM
        ''' </summary>
        Public Property [DATEFROM] As Global.Eltelix.DorveTec.FuzzyDate
            Get
                ' FuzzyDate loaded from text or an object.
                Return _DATEFROM
            End Get
            Set(value As Global.Eltelix.DorveTec.FuzzyDate)
                _DATEFROM = value
            End Set
        End Property'DATEFROM

        ''' <summary>
        ''' DATETO
        ''' </summary>
        Public Property [DATETO] As Global.Eltelix.DorveTec.FuzzyDate
            Get
                ' Not compared with DATEFROM.
                Return _DATETO
            End Get
            Set(value As Global.Eltelix.DorveTec.FuzzyDate)
                _DATETO = value
            End Set
        End Property'DATETO

        ''' <summary>
        ''' EDUCATIONALINSTITUTIONID
        ''' </summary>
        Public Property [EDUCATIONALINSTITUTIONID] As System.Nullable(Of Guid)
            Get
                ' Institution reference, separate from the outer
                ' EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.
                Return _EDUCATIONALINSTITUTIONID
            End Get
            Set(value As System.Nullable(Of Guid))
                _EDUCATIONALINSTITUTIONID = value
            End Set
        End Property'EDUCATIONALINSTITUTIONID

        ''' <summary>
        ''' COMMENT
        ''' </summary>
        Public Property [COMMENT] As String
            Get
                ' Free-text comment.
                Return _COMMENT
            End Get
            Set(value As String)
                _COMMENT = value
            End Set
        End Property'COMMENT

        ''' <summary>
        ''' EDUCATIONALINVOLVEMENTAWARDCODEID
        ''' </summary>
        Public Property [EDUCATIONALINVOLVEMENTAWARDCODEID] As System.Nullable(Of Guid)
            Get
                ' Award code reference.
                Return _EDUCATIONALINVOLVEMENTAWARDCODEID
            End Get
            Set(value As System.Nullable(Of Guid))
                _EDUCATIONALINVOLVEMENTAWARDCODEID = value
            End Set
        End Property'EDUCATIONALINVOLVEMENTAWARDCODEID

        ''' <summary>
        ''' Fills one involvement entry from an outer Items element. It mixes typed-helper reads
        ''' with raw-value reads for the two dates.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            'Declaring a value object
            Dim value As Object = Nothing

            'Declaring a field-value object
            Dim fieldvalue As DataFormFieldValue = Nothing

            'Declaring String objects
            Dim stringValue As String = Nothing

            'Reading values
            Dim guidValue As Guid = Nothing

            'ID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If

            'EDUCATIONALINVOLVEMENTTYPECODEID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTTYPECODEID", guidValue) Then
                Me.EDUCATIONALINVOLVEMENTTYPECODEID = guidValue
            End If

            'NAME
            stringValue = Nothing
            ' Copied as read.
            If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
                Me.NAME = stringValue
            End If

            'DATEFROM
            value = Nothing
            fieldvalue = Nothing
            ' A failed lookup leaves DATEFROM as it was.
            If dfi.TryGetValue("DATEFROM", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
                'Get the value
                value = fieldvalue.Value

                'Make sure there is a value
                If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                    If (TypeOf (value) Is String) Then
                        ' Text is parsed by DataListStringValueToFuzzyDate.
                        Me.DATEFROM = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
                    Else
                        ' A FuzzyDate object is cast directly.
                        Me.DATEFROM = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                    End If

                End If

            End If

            'DATETO
            value = Nothing
            ' DATETO is handled the same way as DATEFROM.
            fieldvalue = Nothing
            ' A failed lookup leaves DATETO as it was.
            If dfi.TryGetValue("DATETO", fieldvalue) AndAlso (fieldvalue IsNot Nothing) Then
                'Get the value
                value = fieldvalue.Value

                'Make sure there is a value
                If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                    If (TypeOf (value) Is String) Then
                        ' Text is parsed by DataListStringValueToFuzzyDate.
                        Me.DATETO = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
                    Else
                        ' A FuzzyDate object is cast directly.
                        Me.DATETO = CType(value, Global.Eltelix.DorveTec.FuzzyDate)
                    End If

                End If

            End If

            'EDUCATIONALINSTITUTIONID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONID", guidValue) Then
                Me.EDUCATIONALINSTITUTIONID = guidValue
            End If

            'COMMENT
            stringValue = Nothing
            ' Copied as read.
            If dfi.TryGetValueForPropertyAssignment("COMMENT", stringValue) Then
                Me.COMMENT = stringValue
            End If

            'EDUCATIONALINVOLVEMENTAWARDCODEID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTAWARDCODEID", guidValue) Then
                Me.EDUCATIONALINVOLVEMENTAWARDCODEID = guidValue
            End If

        End Sub'SetValues

        ''' <exclude />
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Builds one element of the outer EDUCATIONALINVOLVEMENT array.
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

            'Declaring a value object
            Dim value As Object = Nothing

            'ID
            value = Me.ID
            dfi.SetValueIfNotNull("ID", value)

            'EDUCATIONALINVOLVEMENTTYPECODEID
            value = Me.EDUCATIONALINVOLVEMENTTYPECODEID
            dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTTYPECODEID", value)

            'NAME
            value = Me.NAME
            dfi.SetValueIfNotNull("NAME", value)

            'DATEFROM
            value = Me.DATEFROM.ToStorageString
            dfi.SetValueIfNotNull("DATEFROM", value)

            'DATETO
            value = Me.DATETO.ToStorageString
            dfi.SetValueIfNotNull("DATETO", value)

            'EDUCATIONALINSTITUTIONID
            value = Me.EDUCATIONALINSTITUTIONID
            dfi.SetValueIfNotNull("EDUCATIONALINSTITUTIONID", value)

            'COMMENT
            value = Me.COMMENT
            dfi.SetValueIfNotNull("COMMENT", value)

            'EDUCATIONALINVOLVEMENTAWARDCODEID
            value = Me.EDUCATIONALINVOLVEMENTAWARDCODEID
            dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTAWARDCODEID", value)

            ' Collected by the outer loop.
            Return dfi
        End Function'BuildDataFormItemForSave

    End Class'EDUCATIONALINVOLVEMENT_DATAITEM

    '''<exclude />
    Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM

        'ID
        Private _ID As System.Nullable(Of Guid)

        'ALTERNATELOOKUPIDTYPECODEID
        Private _ALTERNATELOOKUPIDTYPECODEID As System.Nullable(Of Guid)

        'ALTERNATELOOKUPID
        Private _ALTERNATELOOKUPID As String

        ''' <exclude />
        Public Sub New()
            ' Lookup-id entries start empty.
            MyBase.New
        End Sub

        ''' <summary>
        ''' ID
        ''' </summary>
        Public Property [ID] As System.Nullable(Of Guid)
            Get
                ' Has no value until loaded or set.
                Return _ID
            End Get
            Set(value As System.Nullable(Of Guid))
                _ID = value
            End Set
        End Property'ID

        ''' <summary>
        ''' ALTERNATELOOKUPIDTYPECODEID
        ''' </summary>
        Public Property [ALTERNATELOOKUPIDTYPECODEID] As System.Nullable(Of Guid)
            Get
                ' Type code for the lookup id.
                Return _ALTERNATELOOKUPIDTYPECODEID
            End Get
            Set(value As System.Nullable(Of Guid))
                _ALTERNATELOOKUPIDTYPECODEID = value
            End Set
        End Property'ALTERNATELOOKUPIDTYPECODEID

        ''' <summary>
        ''' ALTERNATELOOKUPID
        ''' </summary>
        Public Property [ALTERNATELOOKUPID] As String
            Get
                ' Lookup id text, unchecked and not deduplicated.
                Return _ALTERNATELOOKUPID
            End Get
            Set(value As String)
                _ALTERNATELOOKUPID = value
            End Set
        End Property'ALTERNATELOOKUPID

        ''' <summary>
        ''' Fills one lookup-id entry from an outer Items element.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            'Declaring a value object
            Dim value As Object = Nothing

            'Declaring a field-value object
            Dim fieldvalue As DataFormFieldValue = Nothing

            'Declaring String objects
            Dim stringValue As String = Nothing

            'Reading values
            Dim guidValue As Guid = Nothing

            'ID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If

            'ALTERNATELOOKUPIDTYPECODEID
            guidValue = Nothing
            ' Copied on success only.
            If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", guidValue) Then
                Me.ALTERNATELOOKUPIDTYPECODEID = guidValue
            End If

            'ALTERNATELOOKUPID
            stringValue = Nothing
            ' Copied as read.
            If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", stringValue) Then
                Me.ALTERNATELOOKUPID = stringValue
            End If

        End Sub'SetValues

        ''' <exclude />
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Builds one element of the outer ALTERNATELOOKUPIDS array.
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

            'Declaring a value object
            Dim value As Object = Nothing

            'ID
            value = Me.ID
            dfi.SetValueIfNotNull("ID", value)

            'ALTERNATELOOKUPIDTYPECODEID
            value = Me.ALTERNATELOOKUPIDTYPECODEID
            dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", value)

            'ALTERNATELOOKUPID
            value = Me.ALTERNATELOOKUPID
            dfi.SetValueIfNotNull("ALTERNATELOOKUPID", value)

            ' Collected by the outer loop in array order.
            Return dfi
        End Function'BuildDataFormItemForSave

    End Class'ALTERNATELOOKUPIDS_DATAITEM

    '''<exclude />
    Public Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES As Integer
        ''' <summary>
        ''' Unknown
        ''' </summary>
        Unknown = 0

        ''' <summary>
        ''' Currently Attending
        ''' </summary>
        Currently_Attending = 1

        ''' <summary>
        ''' Incomplete
        ''' </summary>
        Incomplete = 2

        ''' <summary>
        ''' Graduated
        ''' </summary>
        Graduated = 3

    End Enum'EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES

    '''<exclude />
    Public Enum GENDERCODEVALUES As Integer
        ''' <summary>
        ''' Unknown
        ''' </summary>
        Unknown = 0

        ''' <summary>
        ''' Male
        ''' </summary>
        Male = 1

        ''' <summary>
        ''' Female
        ''' </summary>
        Female = 2

    End Enum'GENDERCODEVALUES

    '''<exclude />
    Public Enum ISORGANIZATIONVALUES As Integer
        ''' <summary>
        ''' Individual
        ''' </summary>
        Individual = 0

        ''' <summary>
        ''' Organization
        ''' </summary>
        Organization = 1

        ''' <summary>
        ''' Household
        ''' </summary>
        Household = 2

        ''' <summary>
        ''' Constituent Group
        ''' </summary>
        Constituent_Group = 3

    End Enum'ISORGANIZATIONVALUES

    '''<exclude />
    Public Enum SPOUSE_GENDERCODEVALUES As Integer
        ''' <summary>
        ''' Unknown
        ''' </summary>
        Unknown = 0

        ''' <summary>
        ''' Male
        ''' </summary>
        Male = 1

        ''' <summary>
        ''' Female
        ''' </summary>
        Female = 2

    End Enum'SPOUSE_GENDERCODEVALUES

End Class'ConstituentBatchRowAddFormData

End Namespace
