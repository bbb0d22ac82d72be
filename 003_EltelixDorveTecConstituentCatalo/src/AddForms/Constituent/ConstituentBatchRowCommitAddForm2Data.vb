Option Explicit On
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.Constituent
	
	''' <summary>
	''' Provides access to the data fields and data structures for the add form 'ConstituentBatchRowCommitAddForm2'.
	''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentBatchRowCommitAddForm2Data
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        ''' <summary>
        ''' The member order sets the stored codes: Unknown = 0, Currently_Attending = 1, Incomplete
        ''' = 2, Graduated = 3. Values are loaded from a byte by position, so inserting or
        ''' reordering members changes what every stored code means.
        ''' </summary>
        Public Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
            ''' <summary>
            ''' Unknown is code 0 and the starting value of
            ''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE, so a new instance writes 0 under that key
            ''' until a caller or a load changes it.
            ''' </summary>
            Unknown
            ''' <summary>
            ''' Currently_Attending is code 1. When SetValues reads a byte of 1 for
            ''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE, the cast turns it into this member.
            ''' </summary>
            Currently_Attending
            ''' <summary>
            ''' Incomplete is code 2. Moving it above Currently_Attending would swap what stored
            ''' bytes 1 and 2 mean, with no error from either SetValues or the save.
            ''' </summary>
            Incomplete
            ''' <summary>
            ''' Graduated is the highest named code, 3. A loaded byte of 4 or more still casts
            ''' without error, but the result matches none of these names and is written back as
            ''' that number.
            ''' </summary>
            Graduated
        End Enum
        ''' <summary>
        ''' The codes are Unknown = 0, Male = 1, Female = 2, read from and written as the member's
        ''' position. The order must not change.
        ''' </summary>
        Public Enum GENDERCODEVALUES
            ''' <summary>
            ''' Unknown is code 0. It is the explicit starting value of GENDERCODE and also what a
            ''' loaded byte of 0 becomes.
            ''' </summary>
            Unknown
            ''' <summary>
            ''' Male is code 1. The cast in SetValues maps a byte of 1 read for GENDERCODE to this
            ''' member.
            ''' </summary>
            Male
            ''' <summary>
            ''' Female is code 2, the last named code. A byte of 3 or more gives an unnamed
            ''' GENDERCODEVALUES, which the next save boxes and passes on unchanged.
            ''' </summary>
            Female
        End Enum
        ''' <summary>
        ''' The codes are Individual = 0, Organization = 1, Household = 2, Constituent_Group = 3.
        ''' The ISORGANIZATION field has no initializer, so a new instance starts as Individual (0).
        ''' </summary>
        Public Enum ISORGANIZATIONVALUES
            ''' <summary>
            ''' Individual is code 0. ISORGANIZATION has no initializer, so it holds Individual from
            ''' construction until something assigns it.
            ''' </summary>
            Individual
            ''' <summary>
            ''' Organization is code 1. A loaded byte of 1 for ISORGANIZATION selects it, and the
            ''' organisation fields such as INDUSTRYCODEID are read the same way whatever member is
            ''' chosen.
            ''' </summary>
            Organization
            ''' <summary>
            ''' Household is code 2. Choosing it does not change which keys SetValues reads or which
            ''' keys BuildDataFormItemForSave writes.
            ''' </summary>
            Household
            ''' <summary>
            ''' Constituent_Group is code 3, the highest named value. GROUPTYPEID, GROUPSTARTDATE,
            ''' GROUPDESCRIPTION and GROUPMEMBERS are loaded and saved under any member, not only
            ''' this one.
            ''' </summary>
            Constituent_Group
        End Enum
        ''' <summary>
        ''' This type is separate from GENDERCODEVALUES but has the same codes (Unknown = 0, Male =
        ''' 1, Female = 2). Converting one to the other goes by number, so both must keep this
        ''' order.
        ''' </summary>
        Public Enum SPOUSE_GENDERCODEVALUES
            ''' <summary>
            ''' Unknown is code 0 and the explicit starting value of SPOUSE_GENDERCODE, so an
            ''' instance nobody touches writes 0 for the spouse gender.
            ''' </summary>
            Unknown
            ''' <summary>
            ''' Male is code 1. A byte of 1 read for SPOUSE_GENDERCODE becomes this member.
            ''' </summary>
            Male
            ''' <summary>
            ''' Female is code 2 here as in GENDERCODEVALUES. Adding a member to only one of the two
            ''' enums would shift the match for every later code.
            ''' </summary>
            Female
        End Enum
        ''' <summary>
        ''' Field initializers give the starting state: the spouse copy flags True, the counts and
        ''' class years 0, most flags False, the enums at their declared defaults, and the row
        ''' arrays Nothing.
        ''' </summary>
        Public Sub New()
            ' No item is read on this path. Every field holds its initializer value, or Nothing
            ' where it has none, until a property is set or SetValuesFromDataFormItem runs.
            MyBase.New
        End Sub
        ''' <summary>
        ''' VB runs the field initializers right after MyBase.New, so the starting values are in
        ''' place before any loaded value overwrites them. A Nothing reply, or one with no
        ''' DataFormItem, leaves the instance at those starting values without failing.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New
            ' AndAlso stops at the first False, so reply.DataFormItem is never read when reply
            ' itself is Nothing.
            If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
                ' The reply's item is merged over the defaults. For example, an item without
                ' SPOUSE_COPY_ADDRESS leaves that flag at True, and an item without PHONES leaves
                ' PHONES as Nothing.
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        ''' <summary>
        ''' A Nothing argument is accepted because SetValues returns at once. The result matches the
        ''' parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' The base constructor and the field initializers finish before the item is applied,
            ' so keys missing from the item keep their starting values.
            MyBase.New
            ' SetValues does its own Nothing check and returns at once, which is why this
            ' constructor needs no check of its own.
            Me.SetValues(dfi)
        End Sub
        ''' <summary>
        ''' This class overrides only the DataFormItem overload, so the string call resolves to the
        ''' base class's string overload.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            ' As in the other constructors, the defaults are in place before the XML string is
            ' handled, so fields it does not carry keep their starting values.
            MyBase.New
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        ''' <summary>
        ''' BATCHNUMBER has no initializer, so it starts as Nothing. A load replaces it only on a
        ''' successful read, and a save hands its current value, Nothing or not, to
        ''' SetValueIfNotNull.
        ''' </summary>
        Private _BATCHNUMBER As String
        Public Property BATCHNUMBER() As String
            Get 
                Return Me._BATCHNUMBER
            End Get
            Set
                ' Each setter stores the value exactly as given, with no trimming, range check or
                ' change notice. SetValues assigns through these same properties, so a load and a
                ' caller's assignment behave alike.
                Me._BATCHNUMBER = value
            End Set
        End Property
        
        ''' <summary>
        ''' All person, organisation and group fields are held and saved whatever this value is.
        ''' Nothing in this class drops FIRSTNAME or GROUPMEMBERS for a non-matching type.
        ''' </summary>
        Private _ISORGANIZATION As ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES
        ''' <summary>
        ''' Reading or writing this property changes no other field. Person names, organisation
        ''' details and group data all stay as they were.
        ''' </summary>
        Public Property ISORGANIZATION() As ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES
            Get 
                Return Me._ISORGANIZATION
            End Get
            Set
                Me._ISORGANIZATION = value
            End Set
        End Property
        
        ''' <summary>
        ''' KEYNAME starts as Nothing. Nothing in this class requires it before a save; an unset
        ''' KEYNAME reaches SetValueIfNotNull as Nothing.
        ''' </summary>
        Private _KEYNAME As String
        Public Property KEYNAME() As String
            Get 
                Return Me._KEYNAME
            End Get
            Set
                Me._KEYNAME = value
            End Set
        End Property
        
        ''' <summary>
        ''' FIRSTNAME starts as Nothing and changes on a load only when the "FIRSTNAME" key reads
        ''' successfully.
        ''' </summary>
        Private _FIRSTNAME As String
        Public Property FIRSTNAME() As String
            Get 
                Return Me._FIRSTNAME
            End Get
            Set
                Me._FIRSTNAME = value
            End Set
        End Property
        
        ''' <summary>
        ''' MIDDLENAME follows the same string rules. It starts as Nothing, is overwritten only by a
        ''' successful read, and is passed on as it is when saved.
        ''' </summary>
        Private _MIDDLENAME As String
        Public Property MIDDLENAME() As String
            Get 
                Return Me._MIDDLENAME
            End Get
            Set
                Me._MIDDLENAME = value
            End Set
        End Property
        
        ''' <summary>
        ''' MAIDENNAME has no link to SPOUSE_MAIDENNAME. Each is read and written under its own key.
        ''' </summary>
        Private _MAIDENNAME As String
        Public Property MAIDENNAME() As String
            Get 
                Return Me._MAIDENNAME
            End Get
            Set
                Me._MAIDENNAME = value
            End Set
        End Property
        
        ''' <summary>
        ''' NICKNAME has no initializer and no checks on length or content.
        ''' </summary>
        Private _NICKNAME As String
        Public Property NICKNAME() As String
            Get 
                Return Me._NICKNAME
            End Get
            Set
                Me._NICKNAME = value
            End Set
        End Property
        
        ''' <summary>
        ''' TITLECODEID starts as Nothing. Because a load always wraps a plain Guid, only a caller
        ''' assigning Nothing can make it empty again.
        ''' </summary>
        Private _TITLECODEID As System.Nullable(Of Guid)
        Public Property TITLECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._TITLECODEID
            End Get
            Set
                Me._TITLECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' SUFFIXCODEID is independent of TITLECODEID. Setting or loading one never touches the
        ''' other.
        ''' </summary>
        Private _SUFFIXCODEID As System.Nullable(Of Guid)
        Public Property SUFFIXCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._SUFFIXCODEID
            End Get
            Set
                Me._SUFFIXCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' The starting value comes from converting the literal when the instance is built. Every
        ''' save calls ToStorageString on this field, so it must hold a usable FuzzyDate whenever
        ''' ToDataFormItem runs.
        ''' </summary>
        Private _BIRTHDATE As FuzzyDate = CType("00000000",FuzzyDate)
        Public Property BIRTHDATE() As FuzzyDate
            Get 
                Return Me._BIRTHDATE
            End Get
            Set
                Me._BIRTHDATE = value
            End Set
        End Property
        
        ''' <summary>
        ''' The explicit Unknown equals 0, the same as the implicit default, and the boxed value is
        ''' sent on every save.
        ''' </summary>
        Private _GENDERCODE As ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES = ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES.Unknown
        Public Property GENDERCODE() As ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES
            Get 
                Return Me._GENDERCODE
            End Get
            Set
                Me._GENDERCODE = value
            End Set
        End Property
        
        ''' <summary>
        ''' WEBADDRESS starts as Nothing and is stored as given, with no format check in this class.
        ''' </summary>
        Private _WEBADDRESS As String
        Public Property WEBADDRESS() As String
            Get 
                Return Me._WEBADDRESS
            End Get
            Set
                Me._WEBADDRESS = value
            End Set
        End Property
        
        ''' <summary>
        ''' INDUSTRYCODEID has no initializer, so an instance that never sets or loads it passes
        ''' Nothing for this key on save.
        ''' </summary>
        Private _INDUSTRYCODEID As System.Nullable(Of Guid)
        Public Property INDUSTRYCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._INDUSTRYCODEID
            End Get
            Set
                Me._INDUSTRYCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PARENTCORPID starts as Nothing and is separate from PRIMARYBUSINESS_PARENTCORPID, which
        ''' has its own key and its own field.
        ''' </summary>
        Private _PARENTCORPID As System.Nullable(Of Guid)
        Public Property PARENTCORPID() As System.Nullable(Of Guid)
            Get 
                Return Me._PARENTCORPID
            End Get
            Set
                Me._PARENTCORPID = value
            End Set
        End Property
        
        ''' <summary>
        ''' The count starts at 0 rather than Nothing, so the key is sent even when no count was
        ''' entered.
        ''' </summary>
        Private _NUMEMPLOYEES As System.Nullable(Of Integer) = 0
        Public Property NUMEMPLOYEES() As System.Nullable(Of Integer)
            Get 
                Return Me._NUMEMPLOYEES
            End Get
            Set
                Me._NUMEMPLOYEES = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts at 0 as NUMEMPLOYEES does, so an untouched instance sends 0 subsidiaries.
        ''' </summary>
        Private _NUMSUBSIDIARIES As System.Nullable(Of Integer) = 0
        Public Property NUMSUBSIDIARIES() As System.Nullable(Of Integer)
            Get 
                Return Me._NUMSUBSIDIARIES
            End Get
            Set
                Me._NUMSUBSIDIARIES = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_ADDRESSTYPECODEID starts as Nothing. The ADDRESS_ fields are independent values;
        ''' nothing here requires them to be filled together or all left empty.
        ''' </summary>
        Private _ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of Guid)
        Public Property ADDRESS_ADDRESSTYPECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._ADDRESS_ADDRESSTYPECODEID
            End Get
            Set
                Me._ADDRESS_ADDRESSTYPECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_COUNTRYID starts as Nothing. Nothing in this class checks that ADDRESS_STATEID
        ''' or ADDRESS_POSTCODE fits the country chosen.
        ''' </summary>
        Private _ADDRESS_COUNTRYID As System.Nullable(Of Guid)
        Public Property ADDRESS_COUNTRYID() As System.Nullable(Of Guid)
            Get 
                Return Me._ADDRESS_COUNTRYID
            End Get
            Set
                Me._ADDRESS_COUNTRYID = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_ADDRESSBLOCK holds its text as one string, stored and written unchanged, line
        ''' breaks included.
        ''' </summary>
        Private _ADDRESS_ADDRESSBLOCK As String
        Public Property ADDRESS_ADDRESSBLOCK() As String
            Get 
                Return Me._ADDRESS_ADDRESSBLOCK
            End Get
            Set
                Me._ADDRESS_ADDRESSBLOCK = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_CITY is a plain string, read and written under the "ADDRESS_CITY" key with no
        ''' lookup against ADDRESS_STATEID.
        ''' </summary>
        Private _ADDRESS_CITY As String
        Public Property ADDRESS_CITY() As String
            Get 
                Return Me._ADDRESS_CITY
            End Get
            Set
                Me._ADDRESS_CITY = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_STATEID is a code GUID, not text, and starts as Nothing.
        ''' </summary>
        Private _ADDRESS_STATEID As System.Nullable(Of Guid)
        Public Property ADDRESS_STATEID() As System.Nullable(Of Guid)
            Get 
                Return Me._ADDRESS_STATEID
            End Get
            Set
                Me._ADDRESS_STATEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_POSTCODE is kept as a string, so its characters, including leading zeros and
        ''' letters, pass through a load and a save as they are.
        ''' </summary>
        Private _ADDRESS_POSTCODE As String
        Public Property ADDRESS_POSTCODE() As String
            Get 
                Return Me._ADDRESS_POSTCODE
            End Get
            Set
                Me._ADDRESS_POSTCODE = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts False rather than Nothing, so an untouched instance sends False.
        ''' </summary>
        Private _ADDRESS_DONOTMAIL As System.Nullable(Of Boolean) = False
        Public Property ADDRESS_DONOTMAIL() As System.Nullable(Of Boolean)
            Get 
                Return Me._ADDRESS_DONOTMAIL
            End Get
            Set
                Me._ADDRESS_DONOTMAIL = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_COUNTYCODEID starts as Nothing and is read with the same reset-then-read GUID
        ''' pattern as the other code IDs.
        ''' </summary>
        Private _ADDRESS_COUNTYCODEID As System.Nullable(Of Guid)
        Public Property ADDRESS_COUNTYCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._ADDRESS_COUNTYCODEID
            End Get
            Set
                Me._ADDRESS_COUNTYCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts False and is sent on every save unless set to Nothing. A load can change it
        ''' only to a value, never to Nothing.
        ''' </summary>
        Private _ADDRESS_OMITFROMVALIDATION As System.Nullable(Of Boolean) = False
        Public Property ADDRESS_OMITFROMVALIDATION() As System.Nullable(Of Boolean)
            Get 
                Return Me._ADDRESS_OMITFROMVALIDATION
            End Get
            Set
                Me._ADDRESS_OMITFROMVALIDATION = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_CONGRESSIONALDISTRICTCODEID starts as Nothing. It and the three district and
        ''' precinct code IDs below are each read and written under their own key.
        ''' </summary>
        Private _ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Nullable(Of Guid)
        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._ADDRESS_CONGRESSIONALDISTRICTCODEID
            End Get
            Set
                Me._ADDRESS_CONGRESSIONALDISTRICTCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_STATEHOUSEDISTRICTCODEID starts as Nothing and has no link to ADDRESS_STATEID in
        ''' this class.
        ''' </summary>
        Private _ADDRESS_STATEHOUSEDISTRICTCODEID As System.Nullable(Of Guid)
        Public Property ADDRESS_STATEHOUSEDISTRICTCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._ADDRESS_STATEHOUSEDISTRICTCODEID
            End Get
            Set
                Me._ADDRESS_STATEHOUSEDISTRICTCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_STATESENATEDISTRICTCODEID starts as Nothing and is loaded only from a successful
        ''' read.
        ''' </summary>
        Private _ADDRESS_STATESENATEDISTRICTCODEID As System.Nullable(Of Guid)
        Public Property ADDRESS_STATESENATEDISTRICTCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._ADDRESS_STATESENATEDISTRICTCODEID
            End Get
            Set
                Me._ADDRESS_STATESENATEDISTRICTCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_LOCALPRECINCTCODEID starts as Nothing and is saved as a boxed Nullable(Of Guid).
        ''' </summary>
        Private _ADDRESS_LOCALPRECINCTCODEID As System.Nullable(Of Guid)
        Public Property ADDRESS_LOCALPRECINCTCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._ADDRESS_LOCALPRECINCTCODEID
            End Get
            Set
                Me._ADDRESS_LOCALPRECINCTCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_INFOSOURCECODEID starts as Nothing and follows the usual GUID load rule.
        ''' </summary>
        Private _ADDRESS_INFOSOURCECODEID As System.Nullable(Of Guid)
        Public Property ADDRESS_INFOSOURCECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._ADDRESS_INFOSOURCECODEID
            End Get
            Set
                Me._ADDRESS_INFOSOURCECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_REGIONCODEID starts as Nothing and is written after ADDRESS_INFOSOURCECODEID in
        ''' the saved item.
        ''' </summary>
        Private _ADDRESS_REGIONCODEID As System.Nullable(Of Guid)
        Public Property ADDRESS_REGIONCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._ADDRESS_REGIONCODEID
            End Get
            Set
                Me._ADDRESS_REGIONCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_LASTVALIDATIONATTEMPTDATE is a plain Nullable date, not a FuzzyDate. It is
        ''' loaded through the typed helper into tempDate and saved as a boxed Date rather than a
        ''' storage string.
        ''' </summary>
        Private _ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE() As System.Nullable(Of Date)
            Get 
                Return Me._ADDRESS_LASTVALIDATIONATTEMPTDATE
            End Get
            Set
                Me._ADDRESS_LASTVALIDATIONATTEMPTDATE = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_VALIDATIONMESSAGE starts as Nothing and travels in both directions as plain
        ''' text.
        ''' </summary>
        Private _ADDRESS_VALIDATIONMESSAGE As String
        Public Property ADDRESS_VALIDATIONMESSAGE() As String
            Get 
                Return Me._ADDRESS_VALIDATIONMESSAGE
            End Get
            Set
                Me._ADDRESS_VALIDATIONMESSAGE = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts at 0 and loads like the other integer fields: a string goes through
        ''' DataListStringValueToInt, and Nothing or DBNull keeps the current value.
        ''' </summary>
        Private _ADDRESS_CERTIFICATIONDATA As System.Nullable(Of Integer) = 0
        Public Property ADDRESS_CERTIFICATIONDATA() As System.Nullable(Of Integer)
            Get 
                Return Me._ADDRESS_CERTIFICATIONDATA
            End Get
            Set
                Me._ADDRESS_CERTIFICATIONDATA = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is a public field, so callers may replace the array directly. Nothing leaves the
        ''' key without a list on save, an empty array sends an empty list, and no slot may be
        ''' Nothing.
        ''' </summary>
        Public PHONES As ConstituentBatchRowCommitAddForm2Data.PHONES_DATAITEM()
        
        ''' <summary>
        ''' EMAILADDRESS_EMAILADDRESSTYPECODEID starts as Nothing. Nothing here requires a type code
        ''' when an address is given, or an address when a type code is given.
        ''' </summary>
        Private _EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of Guid)
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set
                Me._EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' EMAILADDRESS_EMAILADDRESS is not checked for format. Any string, empty included, is
        ''' stored and passed on.
        ''' </summary>
        Private _EMAILADDRESS_EMAILADDRESS As String
        Public Property EMAILADDRESS_EMAILADDRESS() As String
            Get 
                Return Me._EMAILADDRESS_EMAILADDRESS
            End Get
            Set
                Me._EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property
        
        ''' <summary>
        ''' CUSTOMIDENTIFIER starts as Nothing and is written under its own key like the other
        ''' strings.
        ''' </summary>
        Private _CUSTOMIDENTIFIER As String
        Public Property CUSTOMIDENTIFIER() As String
            Get 
                Return Me._CUSTOMIDENTIFIER
            End Get
            Set
                Me._CUSTOMIDENTIFIER = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts False and is sent on every save like the other defaulted flags.
        ''' </summary>
        Private _VALIDATEONLY As System.Nullable(Of Boolean) = False
        Public Property VALIDATEONLY() As System.Nullable(Of Boolean)
            Get 
                Return Me._VALIDATEONLY
            End Get
            Set
                Me._VALIDATEONLY = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_CART starts as Nothing. It, ADDRESS_DPC and ADDRESS_LOT are separate strings,
        ''' each loaded and saved on its own.
        ''' </summary>
        Private _ADDRESS_CART As String
        Public Property ADDRESS_CART() As String
            Get 
                Return Me._ADDRESS_CART
            End Get
            Set
                Me._ADDRESS_CART = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_DPC starts as Nothing and is not derived from the other address fields.
        ''' </summary>
        Private _ADDRESS_DPC As String
        Public Property ADDRESS_DPC() As String
            Get 
                Return Me._ADDRESS_DPC
            End Get
            Set
                Me._ADDRESS_DPC = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_LOT starts as Nothing and is read right after ADDRESS_DPC in SetValues.
        ''' </summary>
        Private _ADDRESS_LOT As String
        Public Property ADDRESS_LOT() As String
            Get 
                Return Me._ADDRESS_LOT
            End Get
            Set
                Me._ADDRESS_LOT = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts from a converted literal. It is saved through ToStorageString and loaded
        ''' through DataListStringValueToMonthDay, so both sides use the storage-string form.
        ''' </summary>
        Private _ADDRESS_STARTDATE As MonthDay = CType("0000",MonthDay)
        Public Property ADDRESS_STARTDATE() As MonthDay
            Get 
                Return Me._ADDRESS_STARTDATE
            End Get
            Set
                Me._ADDRESS_STARTDATE = value
            End Set
        End Property
        
        ''' <summary>
        ''' This follows the same rules as ADDRESS_STARTDATE. Nothing here checks the end against
        ''' the start.
        ''' </summary>
        Private _ADDRESS_ENDDATE As MonthDay = CType("0000",MonthDay)
        Public Property ADDRESS_ENDDATE() As MonthDay
            Get 
                Return Me._ADDRESS_ENDDATE
            End Get
            Set
                Me._ADDRESS_ENDDATE = value
            End Set
        End Property
        
        ''' <summary>
        ''' The addressee and salutation name formats come as two pairs, a type code ID and a
        ''' function ID. Each of the four starts as Nothing and has its own key.
        ''' </summary>
        Private _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As System.Nullable(Of Guid)
        Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
            End Get
            Set
                Me._PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID is held apart from
        ''' PRIMARYADDRESSEE_NAMEFORMATTYPECODEID. Nothing here sets one from the other.
        ''' </summary>
        Private _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As System.Nullable(Of Guid)
        Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
            End Get
            Set
                Me._PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYSALUTATION_NAMEFORMATTYPECODEID starts as Nothing and follows the usual GUID load
        ''' rule.
        ''' </summary>
        Private _PRIMARYSALUTATION_NAMEFORMATTYPECODEID As System.Nullable(Of Guid)
        Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYSALUTATION_NAMEFORMATTYPECODEID
            End Get
            Set
                Me._PRIMARYSALUTATION_NAMEFORMATTYPECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYSALUTATION_NAMEFORMATFUNCTIONID starts as Nothing and is written next to its type
        ''' code on save.
        ''' </summary>
        Private _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As System.Nullable(Of Guid)
        Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
            End Get
            Set
                Me._PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts False. Nothing here ties it to DECEASEDDATE; the two are loaded and saved
        ''' independently.
        ''' </summary>
        Private _ISDECEASED As System.Nullable(Of Boolean) = False
        Public Property ISDECEASED() As System.Nullable(Of Boolean)
            Get 
                Return Me._ISDECEASED
            End Get
            Set
                Me._ISDECEASED = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts from the converted literal like BIRTHDATE and is sent as a storage string on
        ''' every save.
        ''' </summary>
        Private _DECEASEDDATE As FuzzyDate = CType("00000000",FuzzyDate)
        Public Property DECEASEDDATE() As FuzzyDate
            Get 
                Return Me._DECEASEDDATE
            End Get
            Set
                Me._DECEASEDDATE = value
            End Set
        End Property
        
        ''' <summary>
        ''' EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID starts as Nothing. The other
        ''' EDUCATIONALHISTORY_ fields are loaded and saved whether or not it is set.
        ''' </summary>
        Private _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As System.Nullable(Of Guid)
        Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID() As System.Nullable(Of Guid)
            Get 
                Return Me._EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
            End Get
            Set
                Me._EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts False and is sent on every save unless set to Nothing.
        ''' </summary>
        Private _EDUCATIONALHISTORY_ISPRIMARYRECORD As System.Nullable(Of Boolean) = False
        Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD() As System.Nullable(Of Boolean)
            Get 
                Return Me._EDUCATIONALHISTORY_ISPRIMARYRECORD
            End Get
            Set
                Me._EDUCATIONALHISTORY_ISPRIMARYRECORD = value
            End Set
        End Property
        
        ''' <summary>
        ''' This defaults to Unknown (0) and is read from a byte by position like the other enums.
        ''' </summary>
        Private _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES = ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
        Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE() As ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
            Get 
                Return Me._EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
            End Get
            Set
                Me._EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = value
            End Set
        End Property
        
        ''' <summary>
        ''' CType("0", Integer) is 0, so a new instance sends a class year of 0, not an absent
        ''' value. Set it to Nothing to leave it out.
        ''' </summary>
        Private _EDUCATIONALHISTORY_CLASSOF As System.Nullable(Of Integer) = CType("0",Integer)
        Public Property EDUCATIONALHISTORY_CLASSOF() As System.Nullable(Of Integer)
            Get 
                Return Me._EDUCATIONALHISTORY_CLASSOF
            End Get
            Set
                Me._EDUCATIONALHISTORY_CLASSOF = value
            End Set
        End Property
        
        ''' <summary>
        ''' EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID starts as Nothing and is independent of
        ''' EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.
        ''' </summary>
        Private _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As System.Nullable(Of Guid)
        Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
            End Get
            Set
                Me._EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' EDUCATIONALHISTORY_STARTDATE starts from the converted literal. Like every outer
        ''' FuzzyDate field, it is written through ToStorageString on each save.
        ''' </summary>
        Private _EDUCATIONALHISTORY_STARTDATE As FuzzyDate = CType("00000000",FuzzyDate)
        Public Property EDUCATIONALHISTORY_STARTDATE() As FuzzyDate
            Get 
                Return Me._EDUCATIONALHISTORY_STARTDATE
            End Get
            Set
                Me._EDUCATIONALHISTORY_STARTDATE = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPOUSEID and the SPOUSE_ name fields are loaded and saved independently. This class does
        ''' not choose between them or clear one when the other is set.
        ''' </summary>
        Private _SPOUSEID As System.Nullable(Of Guid)
        Public Property SPOUSEID() As System.Nullable(Of Guid)
            Get 
                Return Me._SPOUSEID
            End Get
            Set
                Me._SPOUSEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPOUSE_RELATIONSHIPTYPECODEID starts as Nothing and is written whether the spouse is
        ''' given by SPOUSEID or by the name fields.
        ''' </summary>
        Private _SPOUSE_RELATIONSHIPTYPECODEID As System.Nullable(Of Guid)
        Public Property SPOUSE_RELATIONSHIPTYPECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._SPOUSE_RELATIONSHIPTYPECODEID
            End Get
            Set
                Me._SPOUSE_RELATIONSHIPTYPECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPOUSE_RECIPROCALTYPECODEID starts as Nothing. Nothing here derives it from
        ''' SPOUSE_RELATIONSHIPTYPECODEID.
        ''' </summary>
        Private _SPOUSE_RECIPROCALTYPECODEID As System.Nullable(Of Guid)
        Public Property SPOUSE_RECIPROCALTYPECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._SPOUSE_RECIPROCALTYPECODEID
            End Get
            Set
                Me._SPOUSE_RECIPROCALTYPECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPOUSE_KEYNAME starts as Nothing and is independent of KEYNAME.
        ''' </summary>
        Private _SPOUSE_KEYNAME As String
        Public Property SPOUSE_KEYNAME() As String
            Get 
                Return Me._SPOUSE_KEYNAME
            End Get
            Set
                Me._SPOUSE_KEYNAME = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPOUSE_FIRSTNAME starts as Nothing and changes on a load only when its key reads
        ''' successfully.
        ''' </summary>
        Private _SPOUSE_FIRSTNAME As String
        Public Property SPOUSE_FIRSTNAME() As String
            Get 
                Return Me._SPOUSE_FIRSTNAME
            End Get
            Set
                Me._SPOUSE_FIRSTNAME = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPOUSE_MIDDLENAME starts as Nothing and follows the plain string pattern.
        ''' </summary>
        Private _SPOUSE_MIDDLENAME As String
        Public Property SPOUSE_MIDDLENAME() As String
            Get 
                Return Me._SPOUSE_MIDDLENAME
            End Get
            Set
                Me._SPOUSE_MIDDLENAME = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPOUSE_MAIDENNAME starts as Nothing and is saved under its own key.
        ''' </summary>
        Private _SPOUSE_MAIDENNAME As String
        Public Property SPOUSE_MAIDENNAME() As String
            Get 
                Return Me._SPOUSE_MAIDENNAME
            End Get
            Set
                Me._SPOUSE_MAIDENNAME = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPOUSE_NICKNAME starts as Nothing, with no length or content check.
        ''' </summary>
        Private _SPOUSE_NICKNAME As String
        Public Property SPOUSE_NICKNAME() As String
            Get 
                Return Me._SPOUSE_NICKNAME
            End Get
            Set
                Me._SPOUSE_NICKNAME = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPOUSE_TITLECODEID starts as Nothing and is independent of TITLECODEID.
        ''' </summary>
        Private _SPOUSE_TITLECODEID As System.Nullable(Of Guid)
        Public Property SPOUSE_TITLECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._SPOUSE_TITLECODEID
            End Get
            Set
                Me._SPOUSE_TITLECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPOUSE_SUFFIXCODEID starts as Nothing and follows the usual GUID load rule.
        ''' </summary>
        Private _SPOUSE_SUFFIXCODEID As System.Nullable(Of Guid)
        Public Property SPOUSE_SUFFIXCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._SPOUSE_SUFFIXCODEID
            End Get
            Set
                Me._SPOUSE_SUFFIXCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPOUSE_GENDERCODE starts as Unknown (0). A boxed enum is never Nothing, so it is passed
        ''' on every save, even when no other spouse field is set.
        ''' </summary>
        Private _SPOUSE_GENDERCODE As ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES = ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES.Unknown
        Public Property SPOUSE_GENDERCODE() As ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES
            Get 
                Return Me._SPOUSE_GENDERCODE
            End Get
            Set
                Me._SPOUSE_GENDERCODE = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPOUSE_BIRTHDATE starts from the converted literal and is written as a storage string on
        ''' every save, whether or not any other spouse field is filled.
        ''' </summary>
        Private _SPOUSE_BIRTHDATE As FuzzyDate = CType("00000000",FuzzyDate)
        Public Property SPOUSE_BIRTHDATE() As FuzzyDate
            Get 
                Return Me._SPOUSE_BIRTHDATE
            End Get
            Set
                Me._SPOUSE_BIRTHDATE = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID starts as Nothing and does not depend on
        ''' SPOUSE_COPY_EMAILADDRESS.
        ''' </summary>
        Private _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of Guid)
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set
                Me._SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPOUSE_EMAILADDRESS_EMAILADDRESS starts as Nothing. It is held and sent even while
        ''' SPOUSE_COPY_EMAILADDRESS is True.
        ''' </summary>
        Private _SPOUSE_EMAILADDRESS_EMAILADDRESS As String
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS() As String
            Get 
                Return Me._SPOUSE_EMAILADDRESS_EMAILADDRESS
            End Get
            Set
                Me._SPOUSE_EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property
        
        ''' <summary>
        ''' The spouse copy flags are the fields that start True. A load sets them False only from
        ''' an explicit False in the item.
        ''' </summary>
        Private _SPOUSE_COPY_ADDRESS As System.Nullable(Of Boolean) = True
        Public Property SPOUSE_COPY_ADDRESS() As System.Nullable(Of Boolean)
            Get 
                Return Me._SPOUSE_COPY_ADDRESS
            End Get
            Set
                Me._SPOUSE_COPY_ADDRESS = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts True. An item without this key leaves it True.
        ''' </summary>
        Private _SPOUSE_COPY_PHONENUMBER As System.Nullable(Of Boolean) = True
        Public Property SPOUSE_COPY_PHONENUMBER() As System.Nullable(Of Boolean)
            Get 
                Return Me._SPOUSE_COPY_PHONENUMBER
            End Get
            Set
                Me._SPOUSE_COPY_PHONENUMBER = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts True, with the same load rule as the other two copy flags.
        ''' </summary>
        Private _SPOUSE_COPY_EMAILADDRESS As System.Nullable(Of Boolean) = True
        Public Property SPOUSE_COPY_EMAILADDRESS() As System.Nullable(Of Boolean)
            Get 
                Return Me._SPOUSE_COPY_EMAILADDRESS
            End Get
            Set
                Me._SPOUSE_COPY_EMAILADDRESS = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ detail fields are saved side by side. Nothing
        ''' here empties one set when the other is filled.
        ''' </summary>
        Private _PRIMARYBUSINESSID As System.Nullable(Of Guid)
        Public Property PRIMARYBUSINESSID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYBUSINESSID
            End Get
            Set
                Me._PRIMARYBUSINESSID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_RELATIONSHIPTYPECODEID starts as Nothing and is sent next to
        ''' PRIMARYBUSINESSID or the detail fields alike.
        ''' </summary>
        Private _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As System.Nullable(Of Guid)
        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
            End Get
            Set
                Me._PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_RECIPROCALTYPECODEID starts as Nothing and is not derived from the
        ''' relationship type.
        ''' </summary>
        Private _PRIMARYBUSINESS_RECIPROCALTYPECODEID As System.Nullable(Of Guid)
        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYBUSINESS_RECIPROCALTYPECODEID
            End Get
            Set
                Me._PRIMARYBUSINESS_RECIPROCALTYPECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_KEYNAME starts as Nothing and is independent of KEYNAME and
        ''' SPOUSE_KEYNAME.
        ''' </summary>
        Private _PRIMARYBUSINESS_KEYNAME As String
        Public Property PRIMARYBUSINESS_KEYNAME() As String
            Get 
                Return Me._PRIMARYBUSINESS_KEYNAME
            End Get
            Set
                Me._PRIMARYBUSINESS_KEYNAME = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_PHONE_PHONETYPECODEID starts as Nothing. The business phone is a single
        ''' pair of fields, not a PHONES row.
        ''' </summary>
        Private _PRIMARYBUSINESS_PHONE_PHONETYPECODEID As System.Nullable(Of Guid)
        Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYBUSINESS_PHONE_PHONETYPECODEID
            End Get
            Set
                Me._PRIMARYBUSINESS_PHONE_PHONETYPECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_PHONE_NUMBER is a plain string with no format check.
        ''' </summary>
        Private _PRIMARYBUSINESS_PHONE_NUMBER As String
        Public Property PRIMARYBUSINESS_PHONE_NUMBER() As String
            Get 
                Return Me._PRIMARYBUSINESS_PHONE_NUMBER
            End Get
            Set
                Me._PRIMARYBUSINESS_PHONE_NUMBER = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID starts as Nothing and follows the
        ''' usual GUID load rule.
        ''' </summary>
        Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of Guid)
        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set
                Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS starts as Nothing and is not checked for
        ''' format.
        ''' </summary>
        Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As String
        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS() As String
            Get 
                Return Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
            End Get
            Set
                Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property
        
        ''' <summary>
        ''' The PRIMARYBUSINESS_ADDRESS_ fields mirror the ADDRESS_ fields but have their own keys,
        ''' so loading or setting one set never changes the other.
        ''' </summary>
        Private _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of Guid)
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
            End Get
            Set
                Me._PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_ADDRESS_COUNTRYID starts as Nothing.
        ''' </summary>
        Private _PRIMARYBUSINESS_ADDRESS_COUNTRYID As System.Nullable(Of Guid)
        Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYBUSINESS_ADDRESS_COUNTRYID
            End Get
            Set
                Me._PRIMARYBUSINESS_ADDRESS_COUNTRYID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK holds its text as one string, stored unchanged.
        ''' </summary>
        Private _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As String
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK() As String
            Get 
                Return Me._PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
            End Get
            Set
                Me._PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_ADDRESS_CITY starts as Nothing.
        ''' </summary>
        Private _PRIMARYBUSINESS_ADDRESS_CITY As String
        Public Property PRIMARYBUSINESS_ADDRESS_CITY() As String
            Get 
                Return Me._PRIMARYBUSINESS_ADDRESS_CITY
            End Get
            Set
                Me._PRIMARYBUSINESS_ADDRESS_CITY = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_ADDRESS_STATEID is a code GUID that starts as Nothing.
        ''' </summary>
        Private _PRIMARYBUSINESS_ADDRESS_STATEID As System.Nullable(Of Guid)
        Public Property PRIMARYBUSINESS_ADDRESS_STATEID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYBUSINESS_ADDRESS_STATEID
            End Get
            Set
                Me._PRIMARYBUSINESS_ADDRESS_STATEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_ADDRESS_POSTCODE is kept as a string, as ADDRESS_POSTCODE is.
        ''' </summary>
        Private _PRIMARYBUSINESS_ADDRESS_POSTCODE As String
        Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE() As String
            Get 
                Return Me._PRIMARYBUSINESS_ADDRESS_POSTCODE
            End Get
            Set
                Me._PRIMARYBUSINESS_ADDRESS_POSTCODE = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_ADDRESS_CART starts as Nothing.
        ''' </summary>
        Private _PRIMARYBUSINESS_ADDRESS_CART As String
        Public Property PRIMARYBUSINESS_ADDRESS_CART() As String
            Get 
                Return Me._PRIMARYBUSINESS_ADDRESS_CART
            End Get
            Set
                Me._PRIMARYBUSINESS_ADDRESS_CART = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_ADDRESS_DPC starts as Nothing.
        ''' </summary>
        Private _PRIMARYBUSINESS_ADDRESS_DPC As String
        Public Property PRIMARYBUSINESS_ADDRESS_DPC() As String
            Get 
                Return Me._PRIMARYBUSINESS_ADDRESS_DPC
            End Get
            Set
                Me._PRIMARYBUSINESS_ADDRESS_DPC = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_ADDRESS_LOT starts as Nothing.
        ''' </summary>
        Private _PRIMARYBUSINESS_ADDRESS_LOT As String
        Public Property PRIMARYBUSINESS_ADDRESS_LOT() As String
            Get 
                Return Me._PRIMARYBUSINESS_ADDRESS_LOT
            End Get
            Set
                Me._PRIMARYBUSINESS_ADDRESS_LOT = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_ADDRESS_DONOTMAIL starts False, like ADDRESS_DONOTMAIL, so False is
        ''' passed for it on each save until it is set to Nothing.
        ''' </summary>
        Private _PRIMARYBUSINESS_ADDRESS_DONOTMAIL As System.Nullable(Of Boolean) = False
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL() As System.Nullable(Of Boolean)
            Get 
                Return Me._PRIMARYBUSINESS_ADDRESS_DONOTMAIL
            End Get
            Set
                Me._PRIMARYBUSINESS_ADDRESS_DONOTMAIL = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_INDUSTRYCODEID starts as Nothing and is independent of INDUSTRYCODEID.
        ''' </summary>
        Private _PRIMARYBUSINESS_INDUSTRYCODEID As System.Nullable(Of Guid)
        Public Property PRIMARYBUSINESS_INDUSTRYCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYBUSINESS_INDUSTRYCODEID
            End Get
            Set
                Me._PRIMARYBUSINESS_INDUSTRYCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_NUMEMPLOYEES starts at 0, so an untouched instance sends 0 employees for
        ''' the business as well as for NUMEMPLOYEES.
        ''' </summary>
        Private _PRIMARYBUSINESS_NUMEMPLOYEES As System.Nullable(Of Integer) = 0
        Public Property PRIMARYBUSINESS_NUMEMPLOYEES() As System.Nullable(Of Integer)
            Get 
                Return Me._PRIMARYBUSINESS_NUMEMPLOYEES
            End Get
            Set
                Me._PRIMARYBUSINESS_NUMEMPLOYEES = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_NUMSUBSIDIARIES starts at 0 and is loaded through the same
        ''' string-or-Integer branches as the other counts.
        ''' </summary>
        Private _PRIMARYBUSINESS_NUMSUBSIDIARIES As System.Nullable(Of Integer) = 0
        Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES() As System.Nullable(Of Integer)
            Get 
                Return Me._PRIMARYBUSINESS_NUMSUBSIDIARIES
            End Get
            Set
                Me._PRIMARYBUSINESS_NUMSUBSIDIARIES = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_WEBADDRESS starts as Nothing, with no format check.
        ''' </summary>
        Private _PRIMARYBUSINESS_WEBADDRESS As String
        Public Property PRIMARYBUSINESS_WEBADDRESS() As String
            Get 
                Return Me._PRIMARYBUSINESS_WEBADDRESS
            End Get
            Set
                Me._PRIMARYBUSINESS_WEBADDRESS = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_PARENTCORPID starts as Nothing and is the last business detail read
        ''' before the row lists.
        ''' </summary>
        Private _PRIMARYBUSINESS_PARENTCORPID As System.Nullable(Of Guid)
        Public Property PRIMARYBUSINESS_PARENTCORPID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYBUSINESS_PARENTCORPID
            End Get
            Set
                Me._PRIMARYBUSINESS_PARENTCORPID = value
            End Set
        End Property
        
        ''' <summary>
        ''' The CONSTITUENCY rows follow the PHONES rules: Nothing means no list, an empty array
        ''' means an empty list, and no slot may be Nothing.
        ''' </summary>
        Public CONSTITUENCY As ConstituentBatchRowCommitAddForm2Data.CONSTITUENCY_DATAITEM()
        
        ''' <summary>
        ''' The INTEREST rows follow the PHONES rules. A load replaces the whole array.
        ''' </summary>
        Public INTEREST As ConstituentBatchRowCommitAddForm2Data.INTEREST_DATAITEM()
        
        ''' <summary>
        ''' CONSTIT_SECURITY_ATTRIBUTEID starts as Nothing and reaches SetValueIfNotNull as Nothing
        ''' until it is set or loaded.
        ''' </summary>
        Private _CONSTIT_SECURITY_ATTRIBUTEID As System.Nullable(Of Guid)
        Public Property CONSTIT_SECURITY_ATTRIBUTEID() As System.Nullable(Of Guid)
            Get 
                Return Me._CONSTIT_SECURITY_ATTRIBUTEID
            End Get
            Set
                Me._CONSTIT_SECURITY_ATTRIBUTEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' GROUPTYPEID starts as Nothing. Its value is kept even when ISORGANIZATION is not
        ''' Constituent_Group.
        ''' </summary>
        Private _GROUPTYPEID As System.Nullable(Of Guid)
        Public Property GROUPTYPEID() As System.Nullable(Of Guid)
            Get 
                Return Me._GROUPTYPEID
            End Get
            Set
                Me._GROUPTYPEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' GROUPSTARTDATE is a plain Nullable date. It is read through tempDate and saved as a
        ''' boxed Date, not a storage string.
        ''' </summary>
        Private _GROUPSTARTDATE As System.Nullable(Of Date)
        Public Property GROUPSTARTDATE() As System.Nullable(Of Date)
            Get 
                Return Me._GROUPSTARTDATE
            End Get
            Set
                Me._GROUPSTARTDATE = value
            End Set
        End Property
        
        ''' <summary>
        ''' GROUPDESCRIPTION starts as Nothing and is passed on as plain text.
        ''' </summary>
        Private _GROUPDESCRIPTION As String
        Public Property GROUPDESCRIPTION() As String
            Get 
                Return Me._GROUPDESCRIPTION
            End Get
            Set
                Me._GROUPDESCRIPTION = value
            End Set
        End Property
        
        ''' <summary>
        ''' The GROUPMEMBERS rows follow the PHONES rules. Nothing here restricts them to group
        ''' constituents.
        ''' </summary>
        Public GROUPMEMBERS As ConstituentBatchRowCommitAddForm2Data.GROUPMEMBERS_DATAITEM()
        
        ''' <summary>
        ''' EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID starts as Nothing. Nothing here ties it to
        ''' EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.
        ''' </summary>
        Private _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As System.Nullable(Of Guid)
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID() As System.Nullable(Of Guid)
            Get 
                Return Me._EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
            End Get
            Set
                Me._EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = value
            End Set
        End Property
        
        ''' <summary>
        ''' EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID starts as Nothing and is saved beside the
        ''' catalog program ID.
        ''' </summary>
        Private _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As System.Nullable(Of Guid)
        Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
            End Get
            Set
                Me._EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID starts as Nothing and is separate from
        ''' EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.
        ''' </summary>
        Private _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As System.Nullable(Of Guid)
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID() As System.Nullable(Of Guid)
            Get 
                Return Me._EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
            End Get
            Set
                Me._EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID starts as Nothing.
        ''' </summary>
        Private _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As System.Nullable(Of Guid)
        Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
            End Get
            Set
                Me._EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts at 0 through the same string conversion as EDUCATIONALHISTORY_CLASSOF and is
        ''' sent on every save until set to Nothing.
        ''' </summary>
        Private _EDUCATIONALHISTORY_PREFERREDCLASSYEAR As System.Nullable(Of Integer) = CType("0",Integer)
        Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR() As System.Nullable(Of Integer)
            Get 
                Return Me._EDUCATIONALHISTORY_PREFERREDCLASSYEAR
            End Get
            Set
                Me._EDUCATIONALHISTORY_PREFERREDCLASSYEAR = value
            End Set
        End Property
        
        ''' <summary>
        ''' EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID starts as Nothing and is not tied to
        ''' EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.
        ''' </summary>
        Private _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As System.Nullable(Of Guid)
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
            End Get
            Set
                Me._EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts from the converted literal and is saved through ToStorageString like the
        ''' other FuzzyDate fields.
        ''' </summary>
        Private _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As FuzzyDate = CType("00000000",FuzzyDate)
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE() As FuzzyDate
            Get 
                Return Me._EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE
            End Get
            Set
                Me._EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = value
            End Set
        End Property
        
        ''' <summary>
        ''' EDUCATIONALHISTORY_COMMENT starts as Nothing and is free text.
        ''' </summary>
        Private _EDUCATIONALHISTORY_COMMENT As String
        Public Property EDUCATIONALHISTORY_COMMENT() As String
            Get 
                Return Me._EDUCATIONALHISTORY_COMMENT
            End Get
            Set
                Me._EDUCATIONALHISTORY_COMMENT = value
            End Set
        End Property
        
        ''' <summary>
        ''' The AFFILIATEDADDITIONALINFORMATION rows follow the PHONES rules for Nothing, empty
        ''' arrays and Nothing slots.
        ''' </summary>
        Public AFFILIATEDADDITIONALINFORMATION As ConstituentBatchRowCommitAddForm2Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM()
        
        ''' <summary>
        ''' The UNAFFILIATEDADDITIONALINFORMATION rows follow the PHONES rules. This list and the
        ''' affiliated one are saved independently.
        ''' </summary>
        Public UNAFFILIATEDADDITIONALINFORMATION As ConstituentBatchRowCommitAddForm2Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()
        
        ''' <summary>
        ''' The EDUCATIONALINVOLVEMENT rows follow the PHONES rules. Each row's FuzzyDate fields
        ''' must be usable, because saving calls ToStorageString on them.
        ''' </summary>
        Public EDUCATIONALINVOLVEMENT As ConstituentBatchRowCommitAddForm2Data.EDUCATIONALINVOLVEMENT_DATAITEM()
        
        ''' <summary>
        ''' This FuzzyDate field is saved as a storage string. Nothing here checks it against
        ''' EDUCATIONALHISTORY_DATELEFT or EDUCATIONALHISTORY_STARTDATE.
        ''' </summary>
        Private _EDUCATIONALHISTORY_DATEGRADUATED As FuzzyDate = CType("00000000",FuzzyDate)
        Public Property EDUCATIONALHISTORY_DATEGRADUATED() As FuzzyDate
            Get 
                Return Me._EDUCATIONALHISTORY_DATEGRADUATED
            End Get
            Set
                Me._EDUCATIONALHISTORY_DATEGRADUATED = value
            End Set
        End Property
        
        ''' <summary>
        ''' EDUCATIONALHISTORY_DATELEFT starts from the converted literal and is written as a
        ''' storage string on every save.
        ''' </summary>
        Private _EDUCATIONALHISTORY_DATELEFT As FuzzyDate = CType("00000000",FuzzyDate)
        Public Property EDUCATIONALHISTORY_DATELEFT() As FuzzyDate
            Get 
                Return Me._EDUCATIONALHISTORY_DATELEFT
            End Get
            Set
                Me._EDUCATIONALHISTORY_DATELEFT = value
            End Set
        End Property
        
        ''' <summary>
        ''' EDUCATIONALHISTORY_LEVELCODEID starts as Nothing.
        ''' </summary>
        Private _EDUCATIONALHISTORY_LEVELCODEID As System.Nullable(Of Guid)
        Public Property EDUCATIONALHISTORY_LEVELCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._EDUCATIONALHISTORY_LEVELCODEID
            End Get
            Set
                Me._EDUCATIONALHISTORY_LEVELCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' EDUCATIONALHISTORY_REASONCODEID starts as Nothing and is loaded and saved whatever
        ''' EDUCATIONALHISTORY_DATELEFT holds.
        ''' </summary>
        Private _EDUCATIONALHISTORY_REASONCODEID As System.Nullable(Of Guid)
        Public Property EDUCATIONALHISTORY_REASONCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._EDUCATIONALHISTORY_REASONCODEID
            End Get
            Set
                Me._EDUCATIONALHISTORY_REASONCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' ADDRESS_DONOTMAILREASONCODEID is not tied to ADDRESS_DONOTMAIL. A reason can be held and
        ''' sent while the flag is False.
        ''' </summary>
        Private _ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of Guid)
        Public Property ADDRESS_DONOTMAILREASONCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._ADDRESS_DONOTMAILREASONCODEID
            End Get
            Set
                Me._ADDRESS_DONOTMAILREASONCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID is likewise held apart from
        ''' PRIMARYBUSINESS_ADDRESS_DONOTMAIL.
        ''' </summary>
        Private _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of Guid)
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
            End Get
            Set
                Me._PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' The ALTERNATELOOKUPIDS rows follow the PHONES rules. Nothing here prevents two rows from
        ''' holding the same lookup ID.
        ''' </summary>
        Public ALTERNATELOOKUPIDS As ConstituentBatchRowCommitAddForm2Data.ALTERNATELOOKUPIDS_DATAITEM()
        
        ''' <summary>
        ''' This flag has no initializer, unlike the other flags, so it starts as Nothing and is
        ''' sent only once set. After any successful load it holds a value.
        ''' </summary>
        Private _PRIMARYBUSINESS_ISPRIMARYORGANIZATION As System.Nullable(Of Boolean)
        Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION() As System.Nullable(Of Boolean)
            Get 
                Return Me._PRIMARYBUSINESS_ISPRIMARYORGANIZATION
            End Get
            Set
                Me._PRIMARYBUSINESS_ISPRIMARYORGANIZATION = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts as Nothing, the same as PRIMARYBUSINESS_ISPRIMARYORGANIZATION, so it is sent
        ''' only once set or loaded.
        ''' </summary>
        Private _ISPRIMARYORGANIZATION As System.Nullable(Of Boolean)
        Public Property ISPRIMARYORGANIZATION() As System.Nullable(Of Boolean)
            Get 
                Return Me._ISPRIMARYORGANIZATION
            End Get
            Set
                Me._ISPRIMARYORGANIZATION = value
            End Set
        End Property
        
        ''' <summary>
        ''' CONSTITUENT_SITEID starts as Nothing and follows the usual GUID load rule.
        ''' </summary>
        Private _CONSTITUENT_SITEID As System.Nullable(Of Guid)
        Public Property CONSTITUENT_SITEID() As System.Nullable(Of Guid)
            Get 
                Return Me._CONSTITUENT_SITEID
            End Get
            Set
                Me._CONSTITUENT_SITEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' The TAXDECLARATIONS rows follow the PHONES rules. Each row sends its two enums on every
        ''' save.
        ''' </summary>
        Public TAXDECLARATIONS As ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM()
        
        ''' <summary>
        ''' ADDRESS_HISTORICALSTARTDATE is a plain Nullable date, unlike the MonthDay
        ''' ADDRESS_STARTDATE. It is read through tempDate and saved as a boxed Date.
        ''' </summary>
        Private _ADDRESS_HISTORICALSTARTDATE As System.Nullable(Of Date)
        Public Property ADDRESS_HISTORICALSTARTDATE() As System.Nullable(Of Date)
            Get 
                Return Me._ADDRESS_HISTORICALSTARTDATE
            End Get
            Set
                Me._ADDRESS_HISTORICALSTARTDATE = value
            End Set
        End Property
        
        ''' <summary>
        ''' This starts False, while the spouse copy flags start True, so contact details are not
        ''' copied to a primary member unless requested.
        ''' </summary>
        Private _PRIMARYMEMBER_COPYCONTACTINFO As System.Nullable(Of Boolean) = False
        Public Property PRIMARYMEMBER_COPYCONTACTINFO() As System.Nullable(Of Boolean)
            Get 
                Return Me._PRIMARYMEMBER_COPYCONTACTINFO
            End Get
            Set
                Me._PRIMARYMEMBER_COPYCONTACTINFO = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_JOBTITLE starts as Nothing and is plain text.
        ''' </summary>
        Private _PRIMARYBUSINESS_JOBTITLE As String
        Public Property PRIMARYBUSINESS_JOBTITLE() As String
            Get 
                Return Me._PRIMARYBUSINESS_JOBTITLE
            End Get
            Set
                Me._PRIMARYBUSINESS_JOBTITLE = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_JOBCATEGORYCODEID starts as Nothing.
        ''' </summary>
        Private _PRIMARYBUSINESS_JOBCATEGORYCODEID As System.Nullable(Of Guid)
        Public Property PRIMARYBUSINESS_JOBCATEGORYCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYBUSINESS_JOBCATEGORYCODEID
            End Get
            Set
                Me._PRIMARYBUSINESS_JOBCATEGORYCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' PRIMARYBUSINESS_CAREERLEVELCODEID starts as Nothing and is the last field read by
        ''' SetValues and the last written on save.
        ''' </summary>
        Private _PRIMARYBUSINESS_CAREERLEVELCODEID As System.Nullable(Of Guid)
        Public Property PRIMARYBUSINESS_CAREERLEVELCODEID() As System.Nullable(Of Guid)
            Get 
                Return Me._PRIMARYBUSINESS_CAREERLEVELCODEID
            End Get
            Set
                Me._PRIMARYBUSINESS_CAREERLEVELCODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' Provides direct access to the data form definition ID corresponding to the add form 'ConstituentBatchRowCommitAddForm2'.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get  
                ' This ID ties the data to the ConstituentBatchRowCommitAddForm2 definition. The
                ' field keys below only make sense against that form.
                Return ConstituentBatchRowCommitAddForm2.SpecId
            End Get
        End Property
        
        ''' <summary>
        ''' Each call builds a new item, so changes made to the properties afterwards do not show in
        ''' an item already returned.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' BuildDataFormItemForSave is Private, so this override is the public route to the
            ' saved form. It writes the scalar fields under their keys and turns each row array
            ' into nested items through the row classes' own builders.
            Return Me.BuildDataFormItemForSave
        End Function
        
        ''' <summary>
        ''' This merges into the current values rather than resetting them. A key that is absent, or
        ''' whose read fails, leaves its field unchanged. Fields are set one after another, so an
        ''' exception partway through leaves the earlier fields already updated.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' A Nothing item is a no-op, so New(Nothing) and SetValuesFromDataFormItem(Nothing)
            ' leave every field at its starting value.
            If dfi Is Nothing Then
                ' Returning here skips every read below, so no field changes, not even the row
                ' arrays.
                Return
            End If
            ' These scratch variables are shared by all the field reads below. Each block resets
            ' the one it uses before reading, except tempDate.
            Dim objValue As Object = Nothing
            ' dfv receives the field wrapper from TryGetValue for the FuzzyDate, MonthDay, count
            ' and list keys, whose raw value is then checked by type.
            Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            ' tempDate is used only for the plain Nullable date keys, where the typed helper fills
            ' it before the value is copied.
            Dim tempDate As System.Nullable(Of Date)
            ' boolValue holds each Boolean read before it is wrapped into a Nullable(Of Boolean).
            Dim boolValue As Boolean
            ' guidValue holds each code ID read. It is a plain Guid, so a read through it can
            ' never yield Nothing.
            Dim guidValue As System.Guid
            ' strValue holds each string read and is assigned to its property unchanged.
            Dim strValue As String
            ' These lines put the scratch values in a known state before the first key is read.
            objValue = Nothing
            dfv = Nothing
            strValue = Nothing
            strValue = Nothing
            ' Each key string must match the form's field ID and the same string in
            ' BuildDataFormItemForSave. Renaming the property does not rename the key.
            If dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", strValue) Then
                ' On a successful read BATCHNUMBER takes the item's string. Otherwise it keeps
                ' whatever it held before the load.
                Me.BATCHNUMBER = strValue
            End If
            ' The byte starts at 0 before each enum read. It is cast only when the read returns
            ' True, so a failed read cannot set an enum to 0.
            Dim enumByteValue As Byte = CType(0,Byte)
            ' Enum fields travel as a byte and are cast by position. The cast does not check
            ' range: a byte of 7 becomes an ISORGANIZATIONVALUES of 7 with no named member, and no
            ' exception is raised.
            If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", enumByteValue) Then
                ' The earlier enumByteValue reset matters only for this read. Each enum block
                ' resets it again before its own read.
                Me.ISORGANIZATION = CType(enumByteValue,ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES)
            End If
            strValue = Nothing
            ' KEYNAME is read whatever ISORGANIZATION was just set to. The loaded type does not
            ' gate any later read.
            If dfi.TryGetValueForPropertyAssignment("KEYNAME", strValue) Then
                Me.KEYNAME = strValue
            End If
            strValue = Nothing
            ' Resetting strValue first means the helper starts from Nothing rather than from
            ' KEYNAME's text.
            If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", strValue) Then
                Me.FIRSTNAME = strValue
            End If
            strValue = Nothing
            ' MIDDLENAME changes only when its own read returns True.
            If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", strValue) Then
                Me.MIDDLENAME = strValue
            End If
            strValue = Nothing
            ' MAIDENNAME follows the same reset-then-read pattern.
            If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", strValue) Then
                Me.MAIDENNAME = strValue
            End If
            strValue = Nothing
            ' NICKNAME is the last of the person name strings read here.
            If dfi.TryGetValueForPropertyAssignment("NICKNAME", strValue) Then
                Me.NICKNAME = strValue
            End If
            ' guidValue is reset before every GUID read so one key's result cannot carry into the
            ' next assignment. Only a True return leads to an assignment.
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("TITLECODEID", guidValue) Then
                ' A successful read is wrapped into a Nullable that always has a value, so a load
                ' can never set TITLECODEID back to Nothing. If the call returns False the
                ' assignment is skipped and the earlier value stays.
                Me.TITLECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guidValue) Then
                ' SUFFIXCODEID follows the TITLECODEID pattern: reset to Guid.Empty, read, and
                ' assign only on a True return.
                Me.SUFFIXCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            objValue = Nothing
            dfv = Nothing
            ' Date-like and integer fields use TryGetValue instead of the typed helper, because
            ' the field value may arrive either as a storage string or as the target type. The
            ' branches below handle both.
            If dfi.TryGetValue("BIRTHDATE", dfv) Then
                ' A True return with a Nothing wrapper is treated like a missing key and leaves
                ' BIRTHDATE unchanged.
                If dfv IsNot Nothing Then
                    ' The raw value is kept as Object so the String and non-String cases below can
                    ' be told apart.
                    objValue = dfv.Value
                    ' Nothing and DBNull are treated alike: BIRTHDATE keeps its current value and
                    ' is never cleared from a load.
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        ' A string is parsed by DataListStringValueToFuzzyDate, which matches the
                        ' ToStorageString form written on save.
                        If TypeOf(objValue) Is String Then
                            Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue,String))
                        Else
                            ' Any value that is not a string goes straight through CType. An
                            ' incompatible type throws here and stops SetValues, leaving the
                            ' fields read so far already set.
                            Me.BIRTHDATE = CType(objValue,FuzzyDate)
                        End If
                    End If
                End If
            End If
            enumByteValue = CType(0,Byte)
            If dfi.TryGetValueForPropertyAssignment("GENDERCODE", enumByteValue) Then
                ' For example, a byte of 2 gives Female, and a byte of 5 gives an unnamed
                ' GENDERCODEVALUES of 5 that the next save boxes and writes back.
                Me.GENDERCODE = CType(enumByteValue,ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES)
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", strValue) Then
                ' WEBADDRESS is read with the plain string pattern.
                Me.WEBADDRESS = strValue
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", guidValue) Then
                ' INDUSTRYCODEID is assigned only on a True return, always with a value.
                Me.INDUSTRYCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", guidValue) Then
                ' PARENTCORPID follows the same GUID rule.
                Me.PARENTCORPID = CType(guidValue,System.Nullable(Of Guid))
            End If
            objValue = Nothing
            dfv = Nothing
            ' The counts follow the date pattern. A missing key, Nothing or DBNull leaves
            ' NUMEMPLOYEES at its current value, which is 0 on a fresh instance.
            If dfi.TryGetValue("NUMEMPLOYEES", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            ' A string such as "250" is parsed by DataListStringValueToInt and
                            ' then wrapped as a Nullable(Of Integer).
                            Me.NUMEMPLOYEES = CType(DataListUtility.DataListStringValueToInt(CType(objValue,String)),System.Nullable(Of Integer))
                        Else
                            ' A boxed Integer such as 250 is unboxed straight into the Nullable. A
                            ' value of an incompatible type throws here.
                            Me.NUMEMPLOYEES = CType(objValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            objValue = Nothing
            dfv = Nothing
            ' NUMSUBSIDIARIES has the same outcomes as NUMEMPLOYEES. A missing key, a Nothing
            ' wrapper, Nothing or DBNull keep the field; a string is parsed; anything else is
            ' cast.
            If dfi.TryGetValue("NUMSUBSIDIARIES", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            ' A string value is parsed by DataListStringValueToInt and wrapped as
                            ' a Nullable(Of Integer).
                            Me.NUMSUBSIDIARIES = CType(DataListUtility.DataListStringValueToInt(CType(objValue,String)),System.Nullable(Of Integer))
                        Else
                            ' A non-string value goes straight through CType, and an incompatible
                            ' type throws here, leaving earlier fields already loaded.
                            Me.NUMSUBSIDIARIES = CType(objValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", guidValue) Then
                ' ADDRESS_ADDRESSTYPECODEID starts the block of address reads. Each address field
                ' is read on its own, with no check that the set is complete.
                Me.ADDRESS_ADDRESSTYPECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", guidValue) Then
                ' ADDRESS_COUNTRYID is loaded before ADDRESS_STATEID, but neither read depends on
                ' the other.
                Me.ADDRESS_COUNTRYID = CType(guidValue,System.Nullable(Of Guid))
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", strValue) Then
                ' ADDRESS_ADDRESSBLOCK takes the item's string as it is.
                Me.ADDRESS_ADDRESSBLOCK = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", strValue) Then
                ' ADDRESS_CITY changes only on a successful read.
                Me.ADDRESS_CITY = strValue
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", guidValue) Then
                ' ADDRESS_STATEID is wrapped from a plain Guid, so after a successful read it
                ' always has a value.
                Me.ADDRESS_STATEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", strValue) Then
                ' ADDRESS_POSTCODE is kept as text from the item.
                Me.ADDRESS_POSTCODE = strValue
            End If
            ' boolValue is reset to False before each Boolean read. On success the result is
            ' wrapped, so a loaded flag always has a value and cannot return to Nothing through a
            ' load.
            boolValue = false
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", boolValue) Then
                ' ADDRESS_DONOTMAIL becomes False only when the item carries False. Without the
                ' key, the current value, False on a fresh instance, stays.
                Me.ADDRESS_DONOTMAIL = CType(boolValue,System.Nullable(Of Boolean))
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", guidValue) Then
                Me.ADDRESS_COUNTYCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            boolValue = false
            ' ADDRESS_OMITFROMVALIDATION loads like ADDRESS_DONOTMAIL: only a successful read
            ' changes it, and the result always has a value.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", boolValue) Then
                Me.ADDRESS_OMITFROMVALIDATION = CType(boolValue,System.Nullable(Of Boolean))
            End If
            guidValue = System.Guid.Empty
            ' The district and precinct IDs that follow each use the reset-then-read GUID pattern.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", guidValue) Then
                Me.ADDRESS_CONGRESSIONALDISTRICTCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' ADDRESS_STATEHOUSEDISTRICTCODEID is assigned only when its own read succeeds.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEHOUSEDISTRICTCODEID", guidValue) Then
                Me.ADDRESS_STATEHOUSEDISTRICTCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' ADDRESS_STATESENATEDISTRICTCODEID follows the same rule.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATESENATEDISTRICTCODEID", guidValue) Then
                Me.ADDRESS_STATESENATEDISTRICTCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' ADDRESS_LOCALPRECINCTCODEID follows the same rule.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOCALPRECINCTCODEID", guidValue) Then
                Me.ADDRESS_LOCALPRECINCTCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' ADDRESS_INFOSOURCECODEID follows the same rule.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", guidValue) Then
                Me.ADDRESS_INFOSOURCECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' ADDRESS_REGIONCODEID is the last GUID in the address block.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_REGIONCODEID", guidValue) Then
                Me.ADDRESS_REGIONCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            ' tempDate is declared once and is not reset between the date reads that use it. Only
            ' a True return leads to an assignment.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", tempDate) Then
                ' Unlike the GUID and Boolean reads, this copies the Nullable itself rather than
                ' wrapping a plain value, so the assignment does not by itself ensure the field
                ' has a value.
                Me.ADDRESS_LASTVALIDATIONATTEMPTDATE = tempDate
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", strValue) Then
                ' ADDRESS_VALIDATIONMESSAGE takes the item's string as it is.
                Me.ADDRESS_VALIDATIONMESSAGE = strValue
            End If
            objValue = Nothing
            dfv = Nothing
            If dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            ' A string value is parsed by DataListStringValueToInt before it is
                            ' wrapped as a Nullable(Of Integer).
                            Me.ADDRESS_CERTIFICATIONDATA = CType(DataListUtility.DataListStringValueToInt(CType(objValue,String)),System.Nullable(Of Integer))
                        Else
                            ' A non-string value is cast directly; a value of an incompatible type
                            ' throws and stops the load here.
                            Me.ADDRESS_CERTIFICATIONDATA = CType(objValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            objValue = Nothing
            dfv = Nothing
            ' A missing key, a Nothing field value or a DBNull value all leave PHONES as it was.
            ' Loading into an instance that already holds phones keeps them unless the item
            ' carries its own list.
            If dfi.TryGetValue("PHONES", dfv) Then
                ' A True return with a Nothing wrapper leaves PHONES untouched, as a missing key
                ' does.
                If dfv IsNot Nothing Then
                    ' The wrapper's raw value is the phone list itself, which is opened through
                    ' Items below.
                    objValue = dfv.Value
                    ' A DBNull value also keeps the current array. Only a real object reaches the
                    ' Items access.
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        ' Items is read by late binding on an Object, which compiles only because
                        ' Option Strict is off. A field value with no Items member throws
                        ' MissingMemberException here at run time; it is not skipped like a
                        ' missing key.
                        objValue = objValue.Items
                        ' If Items is Nothing, PHONES is left as it was, the same as when the key
                        ' is missing.
                        If objValue IsNot Nothing Then
                            ' Rows are gathered in a list first and PHONES is replaced only after
                            ' the loop, so an exception on any element leaves the old array in
                            ' place.
                            Dim list As System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.PHONES_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.PHONES_DATAITEM)
                            ' For Each casts every element to DataFormItem, so an element of
                            ' another type throws InvalidCastException. The row SetValues it feeds
                            ' has no Nothing check of its own, so each element must be a real
                            ' item.
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objValue,System.Collections.IEnumerable)
                                ' Each element gets a new PHONES_DATAITEM whose fields start as
                                ' Nothing, so a key missing from that element stays Nothing
                                ' instead of coming from an older row.
                                Dim value As ConstituentBatchRowCommitAddForm2Data.PHONES_DATAITEM = New ConstituentBatchRowCommitAddForm2Data.PHONES_DATAITEM
                                ' The row's own SetValues reads ID, PHONETYPECODEID, NUMBER,
                                ' ISPRIMARY and SEQUENCE from the element.
                                value.SetValues(item)
                                ' Rows are added in enumeration order, so the array keeps the
                                ' order of the items.
                                list.Add(value)
                            Next item
                            ' The loaded rows replace the whole PHONES array and are not merged
                            ' with rows already held. Three rows in Items give a three-element
                            ' array in the same order. Zero rows give an empty array rather than
                            ' Nothing, and that empty array is written back as an empty list on
                            ' save.
                            objValue = list.ToArray
                            Me.PHONES = CType(objValue,ConstituentBatchRowCommitAddForm2Data.PHONES_DATAITEM())
                        End If
                    End If
                End If
            End If
            guidValue = System.Guid.Empty
            ' EMAILADDRESS_EMAILADDRESSTYPECODEID is read before the address, but neither read
            ' depends on the other.
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
                Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            strValue = Nothing
            ' EMAILADDRESS_EMAILADDRESS takes the item's string as it is.
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", strValue) Then
                Me.EMAILADDRESS_EMAILADDRESS = strValue
            End If
            strValue = Nothing
            ' CUSTOMIDENTIFIER changes only on a successful read.
            If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", strValue) Then
                Me.CUSTOMIDENTIFIER = strValue
            End If
            boolValue = false
            ' VALIDATEONLY becomes False only when the item carries False, and stays False on a
            ' fresh instance without the key.
            If dfi.TryGetValueForPropertyAssignment("VALIDATEONLY", boolValue) Then
                Me.VALIDATEONLY = CType(boolValue,System.Nullable(Of Boolean))
            End If
            strValue = Nothing
            ' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT are read one after another, each on its
            ' own.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", strValue) Then
                Me.ADDRESS_CART = strValue
            End If
            strValue = Nothing
            ' ADDRESS_DPC follows the plain string pattern.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", strValue) Then
                Me.ADDRESS_DPC = strValue
            End If
            strValue = Nothing
            ' ADDRESS_LOT follows the plain string pattern.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", strValue) Then
                Me.ADDRESS_LOT = strValue
            End If
            objValue = Nothing
            dfv = Nothing
            ' ADDRESS_STARTDATE uses the wrapper pattern because the value may arrive as a
            ' MonthDay storage string or as a MonthDay.
            If dfi.TryGetValue("ADDRESS_STARTDATE", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            ' A string is parsed by DataListStringValueToMonthDay, the reverse of
                            ' the ToStorageString form written on save.
                            Me.ADDRESS_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(objValue,String))
                        Else
                            ' A non-string value is cast to MonthDay, and an incompatible type
                            ' throws here.
                            Me.ADDRESS_STARTDATE = CType(objValue,MonthDay)
                        End If
                    End If
                End If
            End If
            objValue = Nothing
            dfv = Nothing
            ' ADDRESS_ENDDATE is read with the same steps and no reference to the start date just
            ' loaded.
            If dfi.TryGetValue("ADDRESS_ENDDATE", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            Me.ADDRESS_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(objValue,String))
                        Else
                            Me.ADDRESS_ENDDATE = CType(objValue,MonthDay)
                        End If
                    End If
                End If
            End If
            guidValue = System.Guid.Empty
            ' The four name-format IDs are read in the same order they are declared and saved.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", guidValue) Then
                Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID is assigned only when its own read succeeds.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", guidValue) Then
                Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' PRIMARYSALUTATION_NAMEFORMATTYPECODEID follows the same GUID rule.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", guidValue) Then
                Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' PRIMARYSALUTATION_NAMEFORMATFUNCTIONID follows the same GUID rule.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", guidValue) Then
                Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = CType(guidValue,System.Nullable(Of Guid))
            End If
            boolValue = false
            ' ISDECEASED is loaded on its own. A True flag does not require DECEASEDDATE, and a
            ' loaded DECEASEDDATE does not set this flag.
            If dfi.TryGetValueForPropertyAssignment("ISDECEASED", boolValue) Then
                Me.ISDECEASED = CType(boolValue,System.Nullable(Of Boolean))
            End If
            objValue = Nothing
            dfv = Nothing
            ' DECEASEDDATE uses the FuzzyDate wrapper pattern. Nothing or DBNull keep its current
            ' value.
            If dfi.TryGetValue("DECEASEDDATE", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            ' A string is parsed by DataListStringValueToFuzzyDate, matching the
                            ' storage string written on save.
                            Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue,String))
                        Else
                            Me.DECEASEDDATE = CType(objValue,FuzzyDate)
                        End If
                    End If
                End If
            End If
            guidValue = System.Guid.Empty
            ' The educational history fields that follow are each read on their own, whatever
            ' institution is loaded here.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", guidValue) Then
                Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = CType(guidValue,System.Nullable(Of Guid))
            End If
            boolValue = false
            ' EDUCATIONALHISTORY_ISPRIMARYRECORD always has a value after a successful read.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", boolValue) Then
                Me.EDUCATIONALHISTORY_ISPRIMARYRECORD = CType(boolValue,System.Nullable(Of Boolean))
            End If
            enumByteValue = CType(0,Byte)
            ' For example, a byte of 3 gives Graduated, and a byte of 1 gives Currently_Attending.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", enumByteValue) Then
                Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = CType(enumByteValue,ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
            End If
            objValue = Nothing
            dfv = Nothing
            ' EDUCATIONALHISTORY_CLASSOF keeps its starting 0 unless the item carries a usable
            ' value.
            If dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            ' A string such as "1998" is parsed by DataListStringValueToInt and
                            ' wrapped as a Nullable(Of Integer).
                            Me.EDUCATIONALHISTORY_CLASSOF = CType(DataListUtility.DataListStringValueToInt(CType(objValue,String)),System.Nullable(Of Integer))
                        Else
                            Me.EDUCATIONALHISTORY_CLASSOF = CType(objValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            guidValue = System.Guid.Empty
            ' EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", guidValue) Then
                Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            objValue = Nothing
            dfv = Nothing
            ' EDUCATIONALHISTORY_STARTDATE uses the FuzzyDate wrapper pattern, as BIRTHDATE does.
            If dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            Me.EDUCATIONALHISTORY_STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue,String))
                        Else
                            Me.EDUCATIONALHISTORY_STARTDATE = CType(objValue,FuzzyDate)
                        End If
                    End If
                End If
            End If
            guidValue = System.Guid.Empty
            ' SPOUSEID is read before the spouse name fields, and both are kept whatever the other
            ' holds.
            If dfi.TryGetValueForPropertyAssignment("SPOUSEID", guidValue) Then
                Me.SPOUSEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' SPOUSE_RELATIONSHIPTYPECODEID is assigned only on a True return.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", guidValue) Then
                Me.SPOUSE_RELATIONSHIPTYPECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' SPOUSE_RECIPROCALTYPECODEID follows the same GUID rule.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", guidValue) Then
                Me.SPOUSE_RECIPROCALTYPECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            strValue = Nothing
            ' The spouse name strings below use the plain string pattern, one key each.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", strValue) Then
                Me.SPOUSE_KEYNAME = strValue
            End If
            strValue = Nothing
            ' SPOUSE_FIRSTNAME changes only when its read succeeds.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", strValue) Then
                Me.SPOUSE_FIRSTNAME = strValue
            End If
            strValue = Nothing
            ' SPOUSE_MIDDLENAME follows the same rule.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", strValue) Then
                Me.SPOUSE_MIDDLENAME = strValue
            End If
            strValue = Nothing
            ' SPOUSE_MAIDENNAME follows the same rule.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", strValue) Then
                Me.SPOUSE_MAIDENNAME = strValue
            End If
            strValue = Nothing
            ' SPOUSE_NICKNAME follows the same rule.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", strValue) Then
                Me.SPOUSE_NICKNAME = strValue
            End If
            guidValue = System.Guid.Empty
            ' SPOUSE_TITLECODEID is wrapped from a plain Guid, so it always has a value after a
            ' successful read.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", guidValue) Then
                Me.SPOUSE_TITLECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' SPOUSE_SUFFIXCODEID follows the same GUID rule.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", guidValue) Then
                Me.SPOUSE_SUFFIXCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            enumByteValue = CType(0,Byte)
            ' The byte is cast to SPOUSE_GENDERCODEVALUES, not GENDERCODEVALUES, so the two enums
            ' must keep the same codes for the values to agree.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", enumByteValue) Then
                Me.SPOUSE_GENDERCODE = CType(enumByteValue,ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES)
            End If
            objValue = Nothing
            dfv = Nothing
            ' SPOUSE_BIRTHDATE uses the FuzzyDate wrapper pattern.
            If dfi.TryGetValue("SPOUSE_BIRTHDATE", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue,String))
                        Else
                            Me.SPOUSE_BIRTHDATE = CType(objValue,FuzzyDate)
                        End If
                    End If
                End If
            End If
            guidValue = System.Guid.Empty
            ' SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID is read whatever SPOUSE_COPY_EMAILADDRESS
            ' holds.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
                Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            strValue = Nothing
            ' SPOUSE_EMAILADDRESS_EMAILADDRESS takes the item's string as it is.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", strValue) Then
                Me.SPOUSE_EMAILADDRESS_EMAILADDRESS = strValue
            End If
            boolValue = false
            ' The spouse copy flags start True and change only when the item carries the key. An
            ' item without these keys leaves all three True.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", boolValue) Then
                Me.SPOUSE_COPY_ADDRESS = CType(boolValue,System.Nullable(Of Boolean))
            End If
            boolValue = false
            ' SPOUSE_COPY_PHONENUMBER becomes False only from an explicit False in the item.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", boolValue) Then
                Me.SPOUSE_COPY_PHONENUMBER = CType(boolValue,System.Nullable(Of Boolean))
            End If
            boolValue = false
            ' SPOUSE_COPY_EMAILADDRESS follows the same rule as the other two copy flags.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", boolValue) Then
                Me.SPOUSE_COPY_EMAILADDRESS = CType(boolValue,System.Nullable(Of Boolean))
            End If
            guidValue = System.Guid.Empty
            ' PRIMARYBUSINESSID is read before the business details, and both are kept whatever
            ' the other holds.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", guidValue) Then
                Me.PRIMARYBUSINESSID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' PRIMARYBUSINESS_RELATIONSHIPTYPECODEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", guidValue) Then
                Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' PRIMARYBUSINESS_RECIPROCALTYPECODEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", guidValue) Then
                Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            strValue = Nothing
            ' PRIMARYBUSINESS_KEYNAME takes the item's string as it is.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", strValue) Then
                Me.PRIMARYBUSINESS_KEYNAME = strValue
            End If
            guidValue = System.Guid.Empty
            ' The business phone is a pair of plain fields read here, not a PHONES row.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", guidValue) Then
                Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            strValue = Nothing
            ' PRIMARYBUSINESS_PHONE_NUMBER follows the plain string pattern.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", strValue) Then
                Me.PRIMARYBUSINESS_PHONE_NUMBER = strValue
            End If
            guidValue = System.Guid.Empty
            ' PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
                Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            strValue = Nothing
            ' PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS follows the plain string pattern.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", strValue) Then
                Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = strValue
            End If
            guidValue = System.Guid.Empty
            ' The business address fields below are read in the same order as the ADDRESS_ ones,
            ' each under its own key.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", guidValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' PRIMARYBUSINESS_ADDRESS_COUNTRYID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", guidValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID = CType(guidValue,System.Nullable(Of Guid))
            End If
            strValue = Nothing
            ' PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK takes the item's string as it is.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", strValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = strValue
            End If
            strValue = Nothing
            ' PRIMARYBUSINESS_ADDRESS_CITY follows the plain string pattern.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", strValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_CITY = strValue
            End If
            guidValue = System.Guid.Empty
            ' PRIMARYBUSINESS_ADDRESS_STATEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", guidValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_STATEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            strValue = Nothing
            ' PRIMARYBUSINESS_ADDRESS_POSTCODE is kept as text.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", strValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_POSTCODE = strValue
            End If
            strValue = Nothing
            ' PRIMARYBUSINESS_ADDRESS_CART follows the plain string pattern.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", strValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_CART = strValue
            End If
            strValue = Nothing
            ' PRIMARYBUSINESS_ADDRESS_DPC follows the plain string pattern.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", strValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_DPC = strValue
            End If
            strValue = Nothing
            ' PRIMARYBUSINESS_ADDRESS_LOT follows the plain string pattern.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", strValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_LOT = strValue
            End If
            boolValue = false
            ' PRIMARYBUSINESS_ADDRESS_DONOTMAIL stays False on a fresh instance unless the item
            ' carries True.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", boolValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = CType(boolValue,System.Nullable(Of Boolean))
            End If
            guidValue = System.Guid.Empty
            ' PRIMARYBUSINESS_INDUSTRYCODEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", guidValue) Then
                Me.PRIMARYBUSINESS_INDUSTRYCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            objValue = Nothing
            dfv = Nothing
            ' PRIMARYBUSINESS_NUMEMPLOYEES uses the count pattern and keeps its starting 0 when
            ' the key is missing or empty.
            If dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            ' A string value is parsed by DataListStringValueToInt and wrapped.
                            Me.PRIMARYBUSINESS_NUMEMPLOYEES = CType(DataListUtility.DataListStringValueToInt(CType(objValue,String)),System.Nullable(Of Integer))
                        Else
                            ' A non-string value is cast directly and throws on an incompatible
                            ' type.
                            Me.PRIMARYBUSINESS_NUMEMPLOYEES = CType(objValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            objValue = Nothing
            dfv = Nothing
            ' PRIMARYBUSINESS_NUMSUBSIDIARIES follows the same count pattern.
            If dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            ' A string value is parsed and wrapped as in the other counts.
                            Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(DataListUtility.DataListStringValueToInt(CType(objValue,String)),System.Nullable(Of Integer))
                        Else
                            ' A non-string value is cast directly.
                            Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(objValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", strValue) Then
                ' PRIMARYBUSINESS_WEBADDRESS follows the plain string pattern.
                Me.PRIMARYBUSINESS_WEBADDRESS = strValue
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", guidValue) Then
                ' PRIMARYBUSINESS_PARENTCORPID closes the block of business details.
                Me.PRIMARYBUSINESS_PARENTCORPID = CType(guidValue,System.Nullable(Of Guid))
            End If
            objValue = Nothing
            dfv = Nothing
            ' A present list replaces CONSTITUENCY entirely. A missing, Nothing or DBNull value
            ' keeps the current array.
            If dfi.TryGetValue("CONSTITUENCY", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        ' Items is reached by late binding, as for PHONES, so a value without that
                        ' member throws rather than being skipped.
                        objValue = objValue.Items
                        If objValue IsNot Nothing Then
                            Dim list As System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.CONSTITUENCY_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.CONSTITUENCY_DATAITEM)
                            ' Each element must be a DataFormItem. The row SetValues has no
                            ' Nothing check, so a Nothing element throws inside it.
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objValue,System.Collections.IEnumerable)
                                ' A new CONSTITUENCY_DATAITEM per element means each row starts
                                ' with every field Nothing.
                                Dim value As ConstituentBatchRowCommitAddForm2Data.CONSTITUENCY_DATAITEM = New ConstituentBatchRowCommitAddForm2Data.CONSTITUENCY_DATAITEM
                                value.SetValues(item)
                                list.Add(value)
                            Next item
                            objValue = list.ToArray
                            ' The array is assigned only after every element has loaded, so a
                            ' failure partway keeps the old CONSTITUENCY rows.
                            Me.CONSTITUENCY = CType(objValue,ConstituentBatchRowCommitAddForm2Data.CONSTITUENCY_DATAITEM())
                        End If
                    End If
                End If
            End If
            objValue = Nothing
            dfv = Nothing
            ' INTEREST uses the same list steps: a present list replaces the array, and a missing
            ' or empty value keeps it.
            If dfi.TryGetValue("INTEREST", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        ' Items is read by late binding here too.
                        objValue = objValue.Items
                        If objValue IsNot Nothing Then
                            Dim list As System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.INTEREST_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.INTEREST_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objValue,System.Collections.IEnumerable)
                                ' Each interest row starts empty and takes ID,
                                ' CONSTITUENTINTERESTCODEID and NOTE from its element.
                                Dim value As ConstituentBatchRowCommitAddForm2Data.INTEREST_DATAITEM = New ConstituentBatchRowCommitAddForm2Data.INTEREST_DATAITEM
                                value.SetValues(item)
                                list.Add(value)
                            Next item
                            objValue = list.ToArray
                            ' The new array replaces INTEREST whole, in item order.
                            Me.INTEREST = CType(objValue,ConstituentBatchRowCommitAddForm2Data.INTEREST_DATAITEM())
                        End If
                    End If
                End If
            End If
            guidValue = System.Guid.Empty
            ' CONSTIT_SECURITY_ATTRIBUTEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", guidValue) Then
                Me.CONSTIT_SECURITY_ATTRIBUTEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", guidValue) Then
                ' GROUPTYPEID and the other group fields load whatever the item holds, whatever
                ' ISORGANIZATION is.
                Me.GROUPTYPEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            ' GROUPSTARTDATE shares tempDate with ADDRESS_LASTVALIDATIONATTEMPTDATE and
            ' ADDRESS_HISTORICALSTARTDATE. Each assignment is guarded by its own call's result.
            If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", tempDate) Then
                Me.GROUPSTARTDATE = tempDate
            End If
            strValue = Nothing
            ' GROUPDESCRIPTION follows the plain string pattern.
            If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", strValue) Then
                Me.GROUPDESCRIPTION = strValue
            End If
            objValue = Nothing
            dfv = Nothing
            ' A present list replaces GROUPMEMBERS entirely, and an empty list gives an empty
            ' array, not Nothing.
            If dfi.TryGetValue("GROUPMEMBERS", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        ' Items is read by late binding, as in the other lists.
                        objValue = objValue.Items
                        If objValue IsNot Nothing Then
                            Dim list As System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.GROUPMEMBERS_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.GROUPMEMBERS_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objValue,System.Collections.IEnumerable)
                                ' Each member row starts with CONSTITUENTID and ISPRIMARY as
                                ' Nothing before its element is applied.
                                Dim value As ConstituentBatchRowCommitAddForm2Data.GROUPMEMBERS_DATAITEM = New ConstituentBatchRowCommitAddForm2Data.GROUPMEMBERS_DATAITEM
                                value.SetValues(item)
                                list.Add(value)
                            Next item
                            objValue = list.ToArray
                            ' GROUPMEMBERS is replaced only once every element has loaded.
                            Me.GROUPMEMBERS = CType(objValue,ConstituentBatchRowCommitAddForm2Data.GROUPMEMBERS_DATAITEM())
                        End If
                    End If
                End If
            End If
            guidValue = System.Guid.Empty
            ' The academic catalog and program IDs below are each read on their own, with no check
            ' between them.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", guidValue) Then
                Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", guidValue) Then
                Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", guidValue) Then
                Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", guidValue) Then
                Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            objValue = Nothing
            dfv = Nothing
            ' EDUCATIONALHISTORY_PREFERREDCLASSYEAR uses the count pattern and keeps its starting
            ' 0 when nothing usable arrives.
            If dfi.TryGetValue("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            ' A string value is parsed by DataListStringValueToInt.
                            Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(DataListUtility.DataListStringValueToInt(CType(objValue,String)),System.Nullable(Of Integer))
                        Else
                            ' A non-string value is cast directly.
                            Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(objValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            guidValue = System.Guid.Empty
            ' EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", guidValue) Then
                Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            objValue = Nothing
            dfv = Nothing
            ' EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE uses the FuzzyDate wrapper pattern.
            If dfi.TryGetValue("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue,String))
                        Else
                            Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType(objValue,FuzzyDate)
                        End If
                    End If
                End If
            End If
            strValue = Nothing
            ' EDUCATIONALHISTORY_COMMENT takes the item's string as it is.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_COMMENT", strValue) Then
                Me.EDUCATIONALHISTORY_COMMENT = strValue
            End If
            objValue = Nothing
            dfv = Nothing
            ' AFFILIATEDADDITIONALINFORMATION uses the list steps: a present list replaces the
            ' array, and a missing or empty value keeps it.
            If dfi.TryGetValue("AFFILIATEDADDITIONALINFORMATION", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        ' Items is read by late binding, as in the other lists.
                        objValue = objValue.Items
                        If objValue IsNot Nothing Then
                            Dim list As System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objValue,System.Collections.IEnumerable)
                                ' Each affiliated row starts empty and takes its four IDs from the
                                ' element.
                                Dim value As ConstituentBatchRowCommitAddForm2Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM = New ConstituentBatchRowCommitAddForm2Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM
                                value.SetValues(item)
                                list.Add(value)
                            Next item
                            objValue = list.ToArray
                            ' The array is replaced only after the loop finishes.
                            Me.AFFILIATEDADDITIONALINFORMATION = CType(objValue,ConstituentBatchRowCommitAddForm2Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM())
                        End If
                    End If
                End If
            End If
            objValue = Nothing
            dfv = Nothing
            ' UNAFFILIATEDADDITIONALINFORMATION is read with the same steps, independent of the
            ' affiliated list just loaded.
            If dfi.TryGetValue("UNAFFILIATEDADDITIONALINFORMATION", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        ' Items is read by late binding here too.
                        objValue = objValue.Items
                        If objValue IsNot Nothing Then
                            Dim list As System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objValue,System.Collections.IEnumerable)
                                ' Each unaffiliated row starts empty and takes its code IDs from
                                ' the element.
                                Dim value As ConstituentBatchRowCommitAddForm2Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM = New ConstituentBatchRowCommitAddForm2Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
                                value.SetValues(item)
                                list.Add(value)
                            Next item
                            objValue = list.ToArray
                            ' The array is replaced only after the loop finishes.
                            Me.UNAFFILIATEDADDITIONALINFORMATION = CType(objValue,ConstituentBatchRowCommitAddForm2Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM())
                        End If
                    End If
                End If
            End If
            objValue = Nothing
            dfv = Nothing
            ' EDUCATIONALINVOLVEMENT uses the list steps. Each row's own SetValues parses its two
            ' FuzzyDate fields.
            If dfi.TryGetValue("EDUCATIONALINVOLVEMENT", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        ' Items is read by late binding here too.
                        objValue = objValue.Items
                        If objValue IsNot Nothing Then
                            Dim list As System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.EDUCATIONALINVOLVEMENT_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.EDUCATIONALINVOLVEMENT_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objValue,System.Collections.IEnumerable)
                                ' A row whose element lacks DATEFROM or DATETO keeps that
                                ' FuzzyDate at the type's default, and the default is later passed
                                ' to ToStorageString on save.
                                Dim value As ConstituentBatchRowCommitAddForm2Data.EDUCATIONALINVOLVEMENT_DATAITEM = New ConstituentBatchRowCommitAddForm2Data.EDUCATIONALINVOLVEMENT_DATAITEM
                                value.SetValues(item)
                                list.Add(value)
                            Next item
                            objValue = list.ToArray
                            ' The array is replaced only after every row has loaded, so a date
                            ' that fails to convert leaves the old rows in place.
                            Me.EDUCATIONALINVOLVEMENT = CType(objValue,ConstituentBatchRowCommitAddForm2Data.EDUCATIONALINVOLVEMENT_DATAITEM())
                        End If
                    End If
                End If
            End If
            objValue = Nothing
            dfv = Nothing
            ' EDUCATIONALHISTORY_DATEGRADUATED uses the FuzzyDate wrapper pattern, with no check
            ' against the start date or date left.
            If dfi.TryGetValue("EDUCATIONALHISTORY_DATEGRADUATED", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            ' A string is parsed by DataListStringValueToFuzzyDate.
                            Me.EDUCATIONALHISTORY_DATEGRADUATED = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue,String))
                        Else
                            ' A non-string value is cast directly and throws on an incompatible
                            ' type.
                            Me.EDUCATIONALHISTORY_DATEGRADUATED = CType(objValue,FuzzyDate)
                        End If
                    End If
                End If
            End If
            objValue = Nothing
            dfv = Nothing
            ' EDUCATIONALHISTORY_DATELEFT uses the same steps as the date graduated.
            If dfi.TryGetValue("EDUCATIONALHISTORY_DATELEFT", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        If TypeOf(objValue) Is String Then
                            ' A string is parsed by DataListStringValueToFuzzyDate.
                            Me.EDUCATIONALHISTORY_DATELEFT = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue,String))
                        Else
                            ' A non-string value is cast directly.
                            Me.EDUCATIONALHISTORY_DATELEFT = CType(objValue,FuzzyDate)
                        End If
                    End If
                End If
            End If
            guidValue = System.Guid.Empty
            ' EDUCATIONALHISTORY_LEVELCODEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_LEVELCODEID", guidValue) Then
                Me.EDUCATIONALHISTORY_LEVELCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' EDUCATIONALHISTORY_REASONCODEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_REASONCODEID", guidValue) Then
                Me.EDUCATIONALHISTORY_REASONCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' ADDRESS_DONOTMAILREASONCODEID is read here, well after ADDRESS_DONOTMAIL, and
            ' neither read depends on the other.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", guidValue) Then
                Me.ADDRESS_DONOTMAILREASONCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", guidValue) Then
                Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            objValue = Nothing
            dfv = Nothing
            ' A present list replaces ALTERNATELOOKUPIDS entirely, and a missing key keeps the
            ' current rows.
            If dfi.TryGetValue("ALTERNATELOOKUPIDS", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        ' Items is read by late binding, as in the other lists.
                        objValue = objValue.Items
                        If objValue IsNot Nothing Then
                            Dim list As System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.ALTERNATELOOKUPIDS_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.ALTERNATELOOKUPIDS_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objValue,System.Collections.IEnumerable)
                                ' Each lookup row starts empty and takes ID, code ID and lookup
                                ' string from its element.
                                Dim value As ConstituentBatchRowCommitAddForm2Data.ALTERNATELOOKUPIDS_DATAITEM = New ConstituentBatchRowCommitAddForm2Data.ALTERNATELOOKUPIDS_DATAITEM
                                value.SetValues(item)
                                list.Add(value)
                            Next item
                            objValue = list.ToArray
                            ' ALTERNATELOOKUPIDS is replaced only after the loop finishes.
                            Me.ALTERNATELOOKUPIDS = CType(objValue,ConstituentBatchRowCommitAddForm2Data.ALTERNATELOOKUPIDS_DATAITEM())
                        End If
                    End If
                End If
            End If
            boolValue = false
            ' PRIMARYBUSINESS_ISPRIMARYORGANIZATION starts as Nothing and gains a value only from
            ' a successful read here or from a caller.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", boolValue) Then
                Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = CType(boolValue,System.Nullable(Of Boolean))
            End If
            boolValue = false
            ' ISPRIMARYORGANIZATION follows the same rule and is independent of
            ' PRIMARYBUSINESS_ISPRIMARYORGANIZATION.
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARYORGANIZATION", boolValue) Then
                Me.ISPRIMARYORGANIZATION = CType(boolValue,System.Nullable(Of Boolean))
            End If
            guidValue = System.Guid.Empty
            ' CONSTITUENT_SITEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENT_SITEID", guidValue) Then
                Me.CONSTITUENT_SITEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            objValue = Nothing
            dfv = Nothing
            ' A present list replaces TAXDECLARATIONS entirely, and Nothing or DBNull keeps the
            ' current rows.
            If dfi.TryGetValue("TAXDECLARATIONS", dfv) Then
                If dfv IsNot Nothing Then
                    objValue = dfv.Value
                    If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                        ' Items is read by late binding here too.
                        objValue = objValue.Items
                        If objValue IsNot Nothing Then
                            Dim list As System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM) = New System.Collections.Generic.List(Of ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objValue,System.Collections.IEnumerable)
                                ' Each tax row starts as Written and Unknown, so an element
                                ' without PAYSTAXCODE gives a row whose PAYSTAXCODE stays Unknown
                                ' (2).
                                Dim value As ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM = New ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM
                                value.SetValues(item)
                                list.Add(value)
                            Next item
                            objValue = list.ToArray
                            ' The array is replaced only after every element has loaded.
                            Me.TAXDECLARATIONS = CType(objValue,ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM())
                        End If
                    End If
                End If
            End If
            ' ADDRESS_HISTORICALSTARTDATE reuses tempDate. Its assignment depends only on this
            ' call's own return value.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_HISTORICALSTARTDATE", tempDate) Then
                Me.ADDRESS_HISTORICALSTARTDATE = tempDate
            End If
            boolValue = false
            ' PRIMARYMEMBER_COPYCONTACTINFO stays False on a fresh instance unless the item
            ' carries True.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYMEMBER_COPYCONTACTINFO", boolValue) Then
                Me.PRIMARYMEMBER_COPYCONTACTINFO = CType(boolValue,System.Nullable(Of Boolean))
            End If
            strValue = Nothing
            ' PRIMARYBUSINESS_JOBTITLE follows the plain string pattern.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBTITLE", strValue) Then
                Me.PRIMARYBUSINESS_JOBTITLE = strValue
            End If
            guidValue = System.Guid.Empty
            ' PRIMARYBUSINESS_JOBCATEGORYCODEID follows the usual GUID rule.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBCATEGORYCODEID", guidValue) Then
                Me.PRIMARYBUSINESS_JOBCATEGORYCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            guidValue = System.Guid.Empty
            ' PRIMARYBUSINESS_CAREERLEVELCODEID is the last key read.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_CAREERLEVELCODEID", guidValue) Then
                Me.PRIMARYBUSINESS_CAREERLEVELCODEID = CType(guidValue,System.Nullable(Of Guid))
            End If
            
            ' Reaching here means every read succeeded or was skipped. Fields whose keys were
            ' absent still hold their earlier values.
            Return
        End Sub
        
        ''' <summary>
        ''' Writes the fields into a new item under the same keys SetValues reads. FuzzyDate and
        ''' MonthDay fields go out as storage strings, other scalars as boxed values, and row arrays
        ''' as arrays of nested items.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' A new item is built on every call. Each Nullable field with no value boxes to
            ' Nothing, while enums and fields with non-Nothing starting values, such as the counts
            ' at 0 and the flags at False or True, carry a value into the item.
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' objValue is reused for every key. Each block assigns it before the call, so no value
            ' carries from one key to the next.
            Dim objValue As Object = Nothing
            ' A Nothing string reaches SetValueIfNotNull as Nothing. An empty string is not
            ' Nothing and is passed on as it is.
            objValue = Me.BATCHNUMBER
            ' BATCHNUMBER is the first key written; the item's keys follow the order of these
            ' calls.
            dfi.SetValueIfNotNull("BATCHNUMBER", objValue)
            ' The boxed enum is never Nothing, so unlike the Nullable fields it reaches
            ' SetValueIfNotNull with a value on every save. A fresh instance sends Individual (0).
            objValue = Me.ISORGANIZATION
            dfi.SetValueIfNotNull("ISORGANIZATION", objValue)
            ' KEYNAME and the person name strings are written whatever ISORGANIZATION holds.
            objValue = Me.KEYNAME
            dfi.SetValueIfNotNull("KEYNAME", objValue)
            ' FIRSTNAME is passed as it is, Nothing or empty included.
            objValue = Me.FIRSTNAME
            dfi.SetValueIfNotNull("FIRSTNAME", objValue)
            ' MIDDLENAME follows the same rule.
            objValue = Me.MIDDLENAME
            dfi.SetValueIfNotNull("MIDDLENAME", objValue)
            ' MAIDENNAME follows the same rule.
            objValue = Me.MAIDENNAME
            dfi.SetValueIfNotNull("MAIDENNAME", objValue)
            ' NICKNAME follows the same rule.
            objValue = Me.NICKNAME
            dfi.SetValueIfNotNull("NICKNAME", objValue)
            ' Assigning a Nullable(Of Guid) with no value to Object yields Nothing, so an unset
            ' code ID reaches SetValueIfNotNull as Nothing, not as Guid.Empty.
            objValue = Me.TITLECODEID
            dfi.SetValueIfNotNull("TITLECODEID", objValue)
            objValue = Me.SUFFIXCODEID
            ' SUFFIXCODEID is passed as a boxed Nullable(Of Guid), or Nothing when it has no
            ' value.
            dfi.SetValueIfNotNull("SUFFIXCODEID", objValue)
            ' BIRTHDATE is sent in its storage-string form. The load side accepts that string
            ' through DataListStringValueToFuzzyDate, so a save-then-load round trip takes the
            ' String branch.
            objValue = Me.BIRTHDATE.ToStorageString
            dfi.SetValueIfNotNull("BIRTHDATE", objValue)
            objValue = Me.GENDERCODE
            ' GENDERCODE is boxed as GENDERCODEVALUES. The load side reads the same key back as a
            ' Byte and casts it by position.
            dfi.SetValueIfNotNull("GENDERCODE", objValue)
            objValue = Me.WEBADDRESS
            ' WEBADDRESS is passed as it is.
            dfi.SetValueIfNotNull("WEBADDRESS", objValue)
            objValue = Me.INDUSTRYCODEID
            ' INDUSTRYCODEID is Nothing on a fresh instance.
            dfi.SetValueIfNotNull("INDUSTRYCODEID", objValue)
            objValue = Me.PARENTCORPID
            ' PARENTCORPID is Nothing on a fresh instance.
            dfi.SetValueIfNotNull("PARENTCORPID", objValue)
            ' NUMEMPLOYEES starts at 0, not Nothing, so an untouched instance sends 0. To leave
            ' the count out, set the property to Nothing.
            objValue = Me.NUMEMPLOYEES
            dfi.SetValueIfNotNull("NUMEMPLOYEES", objValue)
            objValue = Me.NUMSUBSIDIARIES
            ' NUMSUBSIDIARIES also starts at 0, so a fresh instance passes 0 here too.
            dfi.SetValueIfNotNull("NUMSUBSIDIARIES", objValue)
            objValue = Me.ADDRESS_ADDRESSTYPECODEID
            ' The address fields are written in the same order they are read in SetValues.
            dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", objValue)
            objValue = Me.ADDRESS_COUNTRYID
            ' ADDRESS_COUNTRYID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", objValue)
            objValue = Me.ADDRESS_ADDRESSBLOCK
            ' ADDRESS_ADDRESSBLOCK is passed as it is.
            dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", objValue)
            objValue = Me.ADDRESS_CITY
            ' ADDRESS_CITY is passed as it is.
            dfi.SetValueIfNotNull("ADDRESS_CITY", objValue)
            objValue = Me.ADDRESS_STATEID
            ' ADDRESS_STATEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("ADDRESS_STATEID", objValue)
            objValue = Me.ADDRESS_POSTCODE
            ' ADDRESS_POSTCODE is passed as it is.
            dfi.SetValueIfNotNull("ADDRESS_POSTCODE", objValue)
            objValue = Me.ADDRESS_DONOTMAIL
            ' ADDRESS_DONOTMAIL starts False, so a fresh instance passes False rather than
            ' Nothing.
            dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", objValue)
            objValue = Me.ADDRESS_COUNTYCODEID
            ' ADDRESS_COUNTYCODEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("ADDRESS_COUNTYCODEID", objValue)
            objValue = Me.ADDRESS_OMITFROMVALIDATION
            ' ADDRESS_OMITFROMVALIDATION passes False on a fresh instance.
            dfi.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", objValue)
            objValue = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID
            ' The district and precinct IDs below are each Nothing unless set or loaded.
            dfi.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", objValue)
            objValue = Me.ADDRESS_STATEHOUSEDISTRICTCODEID
            ' ADDRESS_STATEHOUSEDISTRICTCODEID follows the same rule.
            dfi.SetValueIfNotNull("ADDRESS_STATEHOUSEDISTRICTCODEID", objValue)
            objValue = Me.ADDRESS_STATESENATEDISTRICTCODEID
            ' ADDRESS_STATESENATEDISTRICTCODEID follows the same rule.
            dfi.SetValueIfNotNull("ADDRESS_STATESENATEDISTRICTCODEID", objValue)
            objValue = Me.ADDRESS_LOCALPRECINCTCODEID
            ' ADDRESS_LOCALPRECINCTCODEID follows the same rule.
            dfi.SetValueIfNotNull("ADDRESS_LOCALPRECINCTCODEID", objValue)
            objValue = Me.ADDRESS_INFOSOURCECODEID
            ' ADDRESS_INFOSOURCECODEID follows the same rule.
            dfi.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", objValue)
            objValue = Me.ADDRESS_REGIONCODEID
            ' ADDRESS_REGIONCODEID follows the same rule.
            dfi.SetValueIfNotNull("ADDRESS_REGIONCODEID", objValue)
            objValue = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE
            ' This date is boxed as a Date, not turned into a storage string, and the load side
            ' reads it back through the typed helper.
            dfi.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", objValue)
            objValue = Me.ADDRESS_VALIDATIONMESSAGE
            ' ADDRESS_VALIDATIONMESSAGE is passed as it is.
            dfi.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", objValue)
            objValue = Me.ADDRESS_CERTIFICATIONDATA
            ' ADDRESS_CERTIFICATIONDATA starts at 0, so a fresh instance passes 0 here.
            dfi.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", objValue)
            ' PHONES is read as a field at save time, so rows changed after a load are written
            ' with their current values.
            objValue = Me.PHONES
            ' For a Nothing PHONES the condition fails and objValue stays Nothing for the call
            ' below.
            If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                ' A fresh list per save means earlier items returned by this method do not share
                ' rows with this one.
                Dim list As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                ' BuildDataFormItemForSave is an instance call on each element. A Nothing entry in
                ' PHONES throws NullReferenceException here, so every array slot must hold a row
                ' object.
                For Each item As ConstituentBatchRowCommitAddForm2Data.PHONES_DATAITEM In CType(objValue,System.Collections.IEnumerable)
                    Dim newDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    ' Rows are added in array order, so index 0 of PHONES becomes the first nested
                    ' item.
                    list.Add(newDfi)
                Next item
                ' The typed array is swapped for a new DataFormItem array, one item per row in the
                ' same order. Two phones become two items.
                objValue = list.ToArray
            End If
            ' When PHONES is Nothing the If is skipped and objValue is still Nothing, so this call
            ' gets Nothing for the key. That differs from an empty array, which arrives as a
            ' zero-length list.
            dfi.SetValueIfNotNull("PHONES", objValue)
            objValue = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
            ' EMAILADDRESS_EMAILADDRESSTYPECODEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", objValue)
            objValue = Me.EMAILADDRESS_EMAILADDRESS
            ' EMAILADDRESS_EMAILADDRESS is passed as it is.
            dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", objValue)
            objValue = Me.CUSTOMIDENTIFIER
            ' CUSTOMIDENTIFIER is passed as it is.
            dfi.SetValueIfNotNull("CUSTOMIDENTIFIER", objValue)
            objValue = Me.VALIDATEONLY
            ' VALIDATEONLY starts False, so a fresh instance passes False here.
            dfi.SetValueIfNotNull("VALIDATEONLY", objValue)
            objValue = Me.ADDRESS_CART
            ' ADDRESS_CART is passed as it is.
            dfi.SetValueIfNotNull("ADDRESS_CART", objValue)
            objValue = Me.ADDRESS_DPC
            ' ADDRESS_DPC is passed as it is.
            dfi.SetValueIfNotNull("ADDRESS_DPC", objValue)
            objValue = Me.ADDRESS_LOT
            ' ADDRESS_LOT is passed as it is.
            dfi.SetValueIfNotNull("ADDRESS_LOT", objValue)
            ' ADDRESS_STARTDATE and ADDRESS_ENDDATE go out as MonthDay storage strings and come
            ' back through DataListStringValueToMonthDay.
            objValue = Me.ADDRESS_STARTDATE.ToStorageString
            dfi.SetValueIfNotNull("ADDRESS_STARTDATE", objValue)
            objValue = Me.ADDRESS_ENDDATE.ToStorageString
            ' ADDRESS_ENDDATE starts from the converted literal, so a storage string is written
            ' here even when no end date was entered.
            dfi.SetValueIfNotNull("ADDRESS_ENDDATE", objValue)
            objValue = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
            ' The four name-format IDs are written in the order they are declared.
            dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", objValue)
            objValue = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
            ' PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", objValue)
            objValue = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID
            ' PRIMARYSALUTATION_NAMEFORMATTYPECODEID follows the same rule.
            dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", objValue)
            objValue = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
            ' PRIMARYSALUTATION_NAMEFORMATFUNCTIONID follows the same rule.
            dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", objValue)
            objValue = Me.ISDECEASED
            ' ISDECEASED starts False and is written on its own, without reference to
            ' DECEASEDDATE.
            dfi.SetValueIfNotNull("ISDECEASED", objValue)
            objValue = Me.DECEASEDDATE.ToStorageString
            ' DECEASEDDATE is written as a storage string even while ISDECEASED is False.
            dfi.SetValueIfNotNull("DECEASEDDATE", objValue)
            objValue = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
            ' EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", objValue)
            objValue = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD
            ' EDUCATIONALHISTORY_ISPRIMARYRECORD passes False on a fresh instance.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", objValue)
            objValue = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
            ' The constituency status is a boxed enum, so Unknown (0) is passed even when no
            ' history was entered.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", objValue)
            objValue = Me.EDUCATIONALHISTORY_CLASSOF
            ' EDUCATIONALHISTORY_CLASSOF starts at 0, so a fresh instance passes 0.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", objValue)
            objValue = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
            ' EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", objValue)
            objValue = Me.EDUCATIONALHISTORY_STARTDATE.ToStorageString
            ' EDUCATIONALHISTORY_STARTDATE is written as a storage string on every save.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", objValue)
            objValue = Me.SPOUSEID
            ' SPOUSEID and the spouse name fields below are written side by side whatever either
            ' holds.
            dfi.SetValueIfNotNull("SPOUSEID", objValue)
            objValue = Me.SPOUSE_RELATIONSHIPTYPECODEID
            ' SPOUSE_RELATIONSHIPTYPECODEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", objValue)
            objValue = Me.SPOUSE_RECIPROCALTYPECODEID
            ' SPOUSE_RECIPROCALTYPECODEID follows the same rule.
            dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", objValue)
            objValue = Me.SPOUSE_KEYNAME
            ' SPOUSE_KEYNAME is passed as it is.
            dfi.SetValueIfNotNull("SPOUSE_KEYNAME", objValue)
            objValue = Me.SPOUSE_FIRSTNAME
            ' SPOUSE_FIRSTNAME is passed as it is.
            dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", objValue)
            objValue = Me.SPOUSE_MIDDLENAME
            ' SPOUSE_MIDDLENAME is passed as it is.
            dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", objValue)
            objValue = Me.SPOUSE_MAIDENNAME
            ' SPOUSE_MAIDENNAME is passed as it is.
            dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", objValue)
            objValue = Me.SPOUSE_NICKNAME
            ' SPOUSE_NICKNAME is passed as it is.
            dfi.SetValueIfNotNull("SPOUSE_NICKNAME", objValue)
            objValue = Me.SPOUSE_TITLECODEID
            ' SPOUSE_TITLECODEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", objValue)
            objValue = Me.SPOUSE_SUFFIXCODEID
            ' SPOUSE_SUFFIXCODEID follows the same rule.
            dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", objValue)
            objValue = Me.SPOUSE_GENDERCODE
            ' SPOUSE_GENDERCODE is a boxed enum, so a value is passed even when no spouse is
            ' given.
            dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", objValue)
            objValue = Me.SPOUSE_BIRTHDATE.ToStorageString
            ' SPOUSE_BIRTHDATE is written as a storage string on every save.
            dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", objValue)
            objValue = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
            ' SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", objValue)
            objValue = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS
            ' SPOUSE_EMAILADDRESS_EMAILADDRESS is passed as it is.
            dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", objValue)
            ' The three spouse copy flags start True, so a fresh instance sends True for each
            ' until a caller or a loaded item sets them False.
            objValue = Me.SPOUSE_COPY_ADDRESS
            dfi.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", objValue)
            objValue = Me.SPOUSE_COPY_PHONENUMBER
            ' SPOUSE_COPY_PHONENUMBER passes True on a fresh instance.
            dfi.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", objValue)
            objValue = Me.SPOUSE_COPY_EMAILADDRESS
            ' SPOUSE_COPY_EMAILADDRESS passes True on a fresh instance.
            dfi.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", objValue)
            objValue = Me.PRIMARYBUSINESSID
            ' PRIMARYBUSINESSID and the business details below are written side by side.
            dfi.SetValueIfNotNull("PRIMARYBUSINESSID", objValue)
            objValue = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
            ' PRIMARYBUSINESS_RELATIONSHIPTYPECODEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", objValue)
            objValue = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID
            ' PRIMARYBUSINESS_RECIPROCALTYPECODEID follows the same rule.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", objValue)
            objValue = Me.PRIMARYBUSINESS_KEYNAME
            ' PRIMARYBUSINESS_KEYNAME is passed as it is.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", objValue)
            objValue = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID
            ' The business phone pair is written as two plain keys, not as a nested item.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", objValue)
            objValue = Me.PRIMARYBUSINESS_PHONE_NUMBER
            ' PRIMARYBUSINESS_PHONE_NUMBER is passed as it is.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", objValue)
            objValue = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
            ' PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", objValue)
            objValue = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
            ' PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS is passed as it is.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", objValue)
            objValue = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
            ' The business address fields are written in the same order as they are read.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", objValue)
            objValue = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID
            ' PRIMARYBUSINESS_ADDRESS_COUNTRYID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", objValue)
            objValue = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
            ' PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK is passed as it is.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", objValue)
            objValue = Me.PRIMARYBUSINESS_ADDRESS_CITY
            ' PRIMARYBUSINESS_ADDRESS_CITY is passed as it is.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", objValue)
            objValue = Me.PRIMARYBUSINESS_ADDRESS_STATEID
            ' PRIMARYBUSINESS_ADDRESS_STATEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", objValue)
            objValue = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE
            ' PRIMARYBUSINESS_ADDRESS_POSTCODE is passed as it is.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", objValue)
            objValue = Me.PRIMARYBUSINESS_ADDRESS_CART
            ' PRIMARYBUSINESS_ADDRESS_CART is passed as it is.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", objValue)
            objValue = Me.PRIMARYBUSINESS_ADDRESS_DPC
            ' PRIMARYBUSINESS_ADDRESS_DPC is passed as it is.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", objValue)
            objValue = Me.PRIMARYBUSINESS_ADDRESS_LOT
            ' PRIMARYBUSINESS_ADDRESS_LOT is passed as it is.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", objValue)
            objValue = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL
            ' PRIMARYBUSINESS_ADDRESS_DONOTMAIL passes False on a fresh instance.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", objValue)
            objValue = Me.PRIMARYBUSINESS_INDUSTRYCODEID
            ' PRIMARYBUSINESS_INDUSTRYCODEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", objValue)
            objValue = Me.PRIMARYBUSINESS_NUMEMPLOYEES
            ' PRIMARYBUSINESS_NUMEMPLOYEES passes 0 on a fresh instance.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", objValue)
            objValue = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES
            ' PRIMARYBUSINESS_NUMSUBSIDIARIES passes 0 on a fresh instance.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", objValue)
            objValue = Me.PRIMARYBUSINESS_WEBADDRESS
            ' PRIMARYBUSINESS_WEBADDRESS is passed as it is.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", objValue)
            objValue = Me.PRIMARYBUSINESS_PARENTCORPID
            ' PRIMARYBUSINESS_PARENTCORPID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", objValue)
            ' CONSTITUENCY is converted row by row as PHONES is, and a Nothing slot throws in the
            ' loop.
            objValue = Me.CONSTITUENCY
            ' When CONSTITUENCY is Nothing, objValue stays Nothing for the call below.
            If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                Dim list As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentBatchRowCommitAddForm2Data.CONSTITUENCY_DATAITEM In CType(objValue,System.Collections.IEnumerable)
                    ' Each constituency row's DATEFROM and DATETO go into its nested item as boxed
                    ' dates.
                    Dim newDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    list.Add(newDfi)
                Next item
                objValue = list.ToArray
            End If
            ' An empty CONSTITUENCY array arrives here as a zero-length item array, not as
            ' Nothing.
            dfi.SetValueIfNotNull("CONSTITUENCY", objValue)
            ' INTEREST is handled with the same steps as PHONES.
            objValue = Me.INTEREST
            ' When INTEREST is Nothing, objValue stays Nothing for the call below.
            If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                Dim list As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentBatchRowCommitAddForm2Data.INTEREST_DATAITEM In CType(objValue,System.Collections.IEnumerable)
                    ' Each interest row builds its own new item.
                    Dim newDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    list.Add(newDfi)
                Next item
                objValue = list.ToArray
            End If
            ' The converted array keeps the rows' order.
            dfi.SetValueIfNotNull("INTEREST", objValue)
            objValue = Me.CONSTIT_SECURITY_ATTRIBUTEID
            ' CONSTIT_SECURITY_ATTRIBUTEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", objValue)
            objValue = Me.GROUPTYPEID
            ' GROUPTYPEID is written whatever ISORGANIZATION holds.
            dfi.SetValueIfNotNull("GROUPTYPEID", objValue)
            objValue = Me.GROUPSTARTDATE
            ' GROUPSTARTDATE is boxed as a Date, not a storage string.
            dfi.SetValueIfNotNull("GROUPSTARTDATE", objValue)
            objValue = Me.GROUPDESCRIPTION
            ' GROUPDESCRIPTION is passed as it is.
            dfi.SetValueIfNotNull("GROUPDESCRIPTION", objValue)
            ' Each group member row becomes one item holding only the fields that have values.
            objValue = Me.GROUPMEMBERS
            ' When GROUPMEMBERS is Nothing, objValue stays Nothing for the call below.
            If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                Dim list As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentBatchRowCommitAddForm2Data.GROUPMEMBERS_DATAITEM In CType(objValue,System.Collections.IEnumerable)
                    ' A Nothing slot in GROUPMEMBERS throws here, as in the other lists.
                    Dim newDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    list.Add(newDfi)
                Next item
                objValue = list.ToArray
            End If
            ' The converted array keeps the member order.
            dfi.SetValueIfNotNull("GROUPMEMBERS", objValue)
            objValue = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
            ' The academic catalog and program IDs below are each Nothing unless set or loaded.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", objValue)
            objValue = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
            ' EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID follows the same rule.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", objValue)
            objValue = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
            ' EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID follows the same rule.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", objValue)
            objValue = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
            ' EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID follows the same rule.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", objValue)
            objValue = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR
            ' EDUCATIONALHISTORY_PREFERREDCLASSYEAR passes 0 on a fresh instance.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", objValue)
            objValue = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
            ' EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", objValue)
            objValue = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.ToStorageString
            ' The source date is written as a storage string on every save.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", objValue)
            objValue = Me.EDUCATIONALHISTORY_COMMENT
            ' EDUCATIONALHISTORY_COMMENT is passed as it is.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_COMMENT", objValue)
            objValue = Me.AFFILIATEDADDITIONALINFORMATION
            ' When AFFILIATEDADDITIONALINFORMATION is Nothing, objValue stays Nothing for the call
            ' below.
            If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                Dim list As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentBatchRowCommitAddForm2Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM In CType(objValue,System.Collections.IEnumerable)
                    ' Each affiliated row builds an item with whichever of its four IDs have
                    ' values.
                    Dim newDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    list.Add(newDfi)
                Next item
                objValue = list.ToArray
            End If
            ' The converted array keeps the rows' order.
            dfi.SetValueIfNotNull("AFFILIATEDADDITIONALINFORMATION", objValue)
            objValue = Me.UNAFFILIATEDADDITIONALINFORMATION
            ' When UNAFFILIATEDADDITIONALINFORMATION is Nothing, objValue stays Nothing for the
            ' call below.
            If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                Dim list As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentBatchRowCommitAddForm2Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM In CType(objValue,System.Collections.IEnumerable)
                    ' Each unaffiliated row builds its own new item.
                    Dim newDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    list.Add(newDfi)
                Next item
                objValue = list.ToArray
            End If
            ' The converted array keeps the rows' order.
            dfi.SetValueIfNotNull("UNAFFILIATEDADDITIONALINFORMATION", objValue)
            objValue = Me.EDUCATIONALINVOLVEMENT
            ' When EDUCATIONALINVOLVEMENT is Nothing, objValue stays Nothing for the call below.
            If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                Dim list As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentBatchRowCommitAddForm2Data.EDUCATIONALINVOLVEMENT_DATAITEM In CType(objValue,System.Collections.IEnumerable)
                    ' Each involvement row calls ToStorageString on both of its FuzzyDate fields,
                    ' set or not.
                    Dim newDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    list.Add(newDfi)
                Next item
                objValue = list.ToArray
            End If
            ' The converted array keeps the rows' order.
            dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENT", objValue)
            objValue = Me.EDUCATIONALHISTORY_DATEGRADUATED.ToStorageString
            ' EDUCATIONALHISTORY_DATEGRADUATED is written as a storage string on every save.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_DATEGRADUATED", objValue)
            objValue = Me.EDUCATIONALHISTORY_DATELEFT.ToStorageString
            ' EDUCATIONALHISTORY_DATELEFT is written as a storage string on every save.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_DATELEFT", objValue)
            objValue = Me.EDUCATIONALHISTORY_LEVELCODEID
            ' EDUCATIONALHISTORY_LEVELCODEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_LEVELCODEID", objValue)
            objValue = Me.EDUCATIONALHISTORY_REASONCODEID
            ' EDUCATIONALHISTORY_REASONCODEID follows the same rule.
            dfi.SetValueIfNotNull("EDUCATIONALHISTORY_REASONCODEID", objValue)
            objValue = Me.ADDRESS_DONOTMAILREASONCODEID
            ' ADDRESS_DONOTMAILREASONCODEID is written whatever ADDRESS_DONOTMAIL holds.
            dfi.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", objValue)
            objValue = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
            ' PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID is written whatever the business flag
            ' holds.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", objValue)
            objValue = Me.ALTERNATELOOKUPIDS
            ' When ALTERNATELOOKUPIDS is Nothing, objValue stays Nothing for the call below.
            If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                Dim list As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentBatchRowCommitAddForm2Data.ALTERNATELOOKUPIDS_DATAITEM In CType(objValue,System.Collections.IEnumerable)
                    ' Duplicate rows are converted like any others, each into its own item.
                    Dim newDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    list.Add(newDfi)
                Next item
                objValue = list.ToArray
            End If
            ' The converted array keeps the rows' order.
            dfi.SetValueIfNotNull("ALTERNATELOOKUPIDS", objValue)
            objValue = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION
            ' PRIMARYBUSINESS_ISPRIMARYORGANIZATION has no initializer, so a fresh instance passes
            ' Nothing here.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", objValue)
            objValue = Me.ISPRIMARYORGANIZATION
            ' ISPRIMARYORGANIZATION likewise passes Nothing until set or loaded.
            dfi.SetValueIfNotNull("ISPRIMARYORGANIZATION", objValue)
            objValue = Me.CONSTITUENT_SITEID
            ' CONSTITUENT_SITEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("CONSTITUENT_SITEID", objValue)
            ' Each declaration row's indicator and pays-tax codes are boxed enums, so they reach
            ' the nested item with a value.
            objValue = Me.TAXDECLARATIONS
            ' When TAXDECLARATIONS is Nothing, objValue stays Nothing for the call below.
            If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                Dim list As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM In CType(objValue,System.Collections.IEnumerable)
                    ' Each declaration row builds its own new item.
                    Dim newDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    list.Add(newDfi)
                Next item
                objValue = list.ToArray
            End If
            ' The converted array keeps the rows' order.
            dfi.SetValueIfNotNull("TAXDECLARATIONS", objValue)
            objValue = Me.ADDRESS_HISTORICALSTARTDATE
            ' ADDRESS_HISTORICALSTARTDATE is boxed as a Date, not a storage string.
            dfi.SetValueIfNotNull("ADDRESS_HISTORICALSTARTDATE", objValue)
            ' This defaults to False, so False is sent unless the property is set to Nothing.
            objValue = Me.PRIMARYMEMBER_COPYCONTACTINFO
            dfi.SetValueIfNotNull("PRIMARYMEMBER_COPYCONTACTINFO", objValue)
            objValue = Me.PRIMARYBUSINESS_JOBTITLE
            ' PRIMARYBUSINESS_JOBTITLE is passed as it is.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_JOBTITLE", objValue)
            objValue = Me.PRIMARYBUSINESS_JOBCATEGORYCODEID
            ' PRIMARYBUSINESS_JOBCATEGORYCODEID is Nothing unless set or loaded.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_JOBCATEGORYCODEID", objValue)
            objValue = Me.PRIMARYBUSINESS_CAREERLEVELCODEID
            ' PRIMARYBUSINESS_CAREERLEVELCODEID is the last key written.
            dfi.SetValueIfNotNull("PRIMARYBUSINESS_CAREERLEVELCODEID", objValue)
            ' The caller gets a new item. Nothing keeps a reference to it, so this instance and
            ' the item can then change separately.
            Return dfi
        End Function
        
        ''' <summary>
        ''' This is the public load entry and shares SetValues' merge rule. Loading two items in
        ''' turn keeps every field from the first that the second does not carry, and the second
        ''' wins where both set a field.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' A Nothing argument reaches the early Return in SetValues, so the call changes
            ' nothing.
            Me.SetValues(dataFormItem)
        End Sub
        
        ''' <summary>
        ''' This holds one phone row. Every field starts as Nothing, so an untouched row builds an
        ''' item with no values set.
        ''' </summary>
        Public NotInheritable Class PHONES_DATAITEM
            
            ''' <summary>
            ''' A new row has every field Nothing, which is the state SetValues starts from for each
            ''' loaded phone.
            ''' </summary>
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' A row loaded from an item that carries ID keeps that ID, so writing the row back
            ''' sends the same ID.
            ''' </summary>
            Private _ID As System.Nullable(Of Guid)
            Public Property ID() As System.Nullable(Of Guid)
                Get 
                    Return Me._ID
                End Get
                Set
                    Me._ID = value
                End Set
            End Property
            
            ''' <summary>
            ''' PHONETYPECODEID starts as Nothing and follows the usual GUID load rule.
            ''' </summary>
            Private _PHONETYPECODEID As System.Nullable(Of Guid)
            Public Property PHONETYPECODEID() As System.Nullable(Of Guid)
                Get 
                    Return Me._PHONETYPECODEID
                End Get
                Set
                    Me._PHONETYPECODEID = value
                End Set
            End Property
            
            ''' <summary>
            ''' NUMBER is a plain string with no format check.
            ''' </summary>
            Private _NUMBER As String
            Public Property NUMBER() As String
                Get 
                    Return Me._NUMBER
                End Get
                Set
                    Me._NUMBER = value
                End Set
            End Property
            
            ''' <summary>
            ''' Nothing in this class limits PHONES to a single row with ISPRIMARY True.
            ''' </summary>
            Private _ISPRIMARY As System.Nullable(Of Boolean)
            Public Property ISPRIMARY() As System.Nullable(Of Boolean)
                Get 
                    Return Me._ISPRIMARY
                End Get
                Set
                    Me._ISPRIMARY = value
                End Set
            End Property
            
            ''' <summary>
            ''' SEQUENCE starts as Nothing, so a row is sent without one unless set. Nothing here
            ''' keeps sequence numbers unique or contiguous.
            ''' </summary>
            Private _SEQUENCE As System.Nullable(Of Integer)
            Public Property SEQUENCE() As System.Nullable(Of Integer)
                Get 
                    Return Me._SEQUENCE
                End Get
                Set
                    Me._SEQUENCE = value
                End Set
            End Property
            
            ''' <summary>
            ''' Unlike the outer SetValues there is no Nothing check here. The caller's loop must
            ''' pass a real item, and the same merge rule applies: absent keys leave fields
            ''' unchanged.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                ' These scratch values serve only this row's reads and are separate from the outer
                ' SetValues.
                Dim objValue As Object = Nothing
                Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As System.Guid
                Dim strValue As String
                Dim boolValue As Boolean
                objValue = Nothing
                dfv = Nothing
                strValue = Nothing
                guidValue = System.Guid.Empty
                ' A row element without ID leaves the new row's ID as Nothing.
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = CType(guidValue,System.Nullable(Of Guid))
                End If
                guidValue = System.Guid.Empty
                ' PHONETYPECODEID changes only when its own read succeeds.
                If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue) Then
                    Me.PHONETYPECODEID = CType(guidValue,System.Nullable(Of Guid))
                End If
                strValue = Nothing
                ' NUMBER takes the element's string as it is.
                If dfi.TryGetValueForPropertyAssignment("NUMBER", strValue) Then
                    Me.NUMBER = strValue
                End If
                boolValue = false
                ' ISPRIMARY always has a value after a successful read.
                If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) Then
                    Me.ISPRIMARY = CType(boolValue,System.Nullable(Of Boolean))
                End If
                objValue = Nothing
                dfv = Nothing
                ' This reads the value like the outer integer fields: a string goes through
                ' DataListStringValueToInt, a boxed Integer goes through CType, and Nothing or
                ' DBNull keeps SEQUENCE as it was.
                If dfi.TryGetValue("SEQUENCE", dfv) Then
                    If dfv IsNot Nothing Then
                        objValue = dfv.Value
                        If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                            If TypeOf(objValue) Is String Then
                                Me.SEQUENCE = CType(DataListUtility.DataListStringValueToInt(CType(objValue,String)),System.Nullable(Of Integer))
                            Else
                                Me.SEQUENCE = CType(objValue,System.Nullable(Of Integer))
                            End If
                        End If
                    End If
                End If
                
                ' Absent keys leave this row's fields as they were, which for a new row means
                ' Nothing.
                Return
            End Sub
            
            ''' <summary>
            ''' Each call returns a new item. Called once per row from the parent's
            ''' BuildDataFormItemForSave.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                ' Each call builds a new item holding this row's five keys.
                Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim objValue As Object = Nothing
                objValue = Me.ID
                ' ID is Nothing for a row built in code, and passed as such.
                dfi.SetValueIfNotNull("ID", objValue)
                objValue = Me.PHONETYPECODEID
                ' PHONETYPECODEID is passed as a boxed Nullable(Of Guid), or Nothing.
                dfi.SetValueIfNotNull("PHONETYPECODEID", objValue)
                objValue = Me.NUMBER
                ' NUMBER is passed as it is.
                dfi.SetValueIfNotNull("NUMBER", objValue)
                objValue = Me.ISPRIMARY
                ' ISPRIMARY passes Nothing unless set, since it has no initializer.
                dfi.SetValueIfNotNull("ISPRIMARY", objValue)
                objValue = Me.SEQUENCE
                ' SEQUENCE passes Nothing unless set.
                dfi.SetValueIfNotNull("SEQUENCE", objValue)
                Return dfi
            End Function
        End Class
        
        ''' <summary>
        ''' This holds one constituency row. DATEFROM and DATETO are plain nullable dates, and
        ''' nothing here checks that DATEFROM comes before DATETO.
        ''' </summary>
        Public NotInheritable Class CONSTITUENCY_DATAITEM
            
            ''' <summary>
            ''' A new constituency row has every field Nothing.
            ''' </summary>
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' ID starts as Nothing and is loaded only from a successful read.
            ''' </summary>
            Private _ID As System.Nullable(Of Guid)
            Public Property ID() As System.Nullable(Of Guid)
                Get 
                    Return Me._ID
                End Get
                Set
                    Me._ID = value
                End Set
            End Property
            
            ''' <summary>
            ''' CONSTITUENCYCODEID starts as Nothing.
            ''' </summary>
            Private _CONSTITUENCYCODEID As System.Nullable(Of Guid)
            Public Property CONSTITUENCYCODEID() As System.Nullable(Of Guid)
                Get 
                    Return Me._CONSTITUENCYCODEID
                End Get
                Set
                    Me._CONSTITUENCYCODEID = value
                End Set
            End Property
            
            ''' <summary>
            ''' DATEFROM starts as Nothing, so a row is sent without a start date unless one is set.
            ''' </summary>
            Private _DATEFROM As System.Nullable(Of Date)
            Public Property DATEFROM() As System.Nullable(Of Date)
                Get 
                    Return Me._DATEFROM
                End Get
                Set
                    Me._DATEFROM = value
                End Set
            End Property
            
            ''' <summary>
            ''' DATETO starts as Nothing, so an open-ended row sends no end date.
            ''' </summary>
            Private _DATETO As System.Nullable(Of Date)
            Public Property DATETO() As System.Nullable(Of Date)
                Get 
                    Return Me._DATETO
                End Get
                Set
                    Me._DATETO = value
                End Set
            End Property
            
            ''' <summary>
            ''' SEQUENCE starts as Nothing and is loaded through the string-or-Integer branches.
            ''' </summary>
            Private _SEQUENCE As System.Nullable(Of Integer)
            Public Property SEQUENCE() As System.Nullable(Of Integer)
                Get 
                    Return Me._SEQUENCE
                End Get
                Set
                    Me._SEQUENCE = value
                End Set
            End Property
            
            ''' <summary>
            ''' Loads one constituency element. There is no Nothing check here; the outer loop must
            ''' pass a real item, and absent keys leave fields unchanged.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim objValue As Object = Nothing
                Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim tempDate As System.Nullable(Of Date)
                Dim guidValue As System.Guid
                objValue = Nothing
                dfv = Nothing
                guidValue = System.Guid.Empty
                ' ID changes only on a True return.
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = CType(guidValue,System.Nullable(Of Guid))
                End If
                guidValue = System.Guid.Empty
                ' CONSTITUENCYCODEID follows the same GUID rule.
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", guidValue) Then
                    Me.CONSTITUENCYCODEID = CType(guidValue,System.Nullable(Of Guid))
                End If
                ' tempDate is shared by DATEFROM and DATETO and is not reset between them. Each
                ' assignment depends on its own call returning True.
                If dfi.TryGetValueForPropertyAssignment("DATEFROM", tempDate) Then
                    Me.DATEFROM = tempDate
                End If
                ' DATETO is assigned only when its own read returns True.
                If dfi.TryGetValueForPropertyAssignment("DATETO", tempDate) Then
                    Me.DATETO = tempDate
                End If
                objValue = Nothing
                dfv = Nothing
                ' SEQUENCE keeps its value when the key, its wrapper or its raw value is missing.
                If dfi.TryGetValue("SEQUENCE", dfv) Then
                    If dfv IsNot Nothing Then
                        objValue = dfv.Value
                        If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                            If TypeOf(objValue) Is String Then
                                Me.SEQUENCE = CType(DataListUtility.DataListStringValueToInt(CType(objValue,String)),System.Nullable(Of Integer))
                            Else
                                Me.SEQUENCE = CType(objValue,System.Nullable(Of Integer))
                            End If
                        End If
                    End If
                End If
                
                Return
            End Sub
            
            ''' <summary>
            ''' Each call builds a new item with this row's five keys.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim objValue As Object = Nothing
                objValue = Me.ID
                dfi.SetValueIfNotNull("ID", objValue)
                objValue = Me.CONSTITUENCYCODEID
                dfi.SetValueIfNotNull("CONSTITUENCYCODEID", objValue)
                objValue = Me.DATEFROM
                ' DATEFROM is boxed as a Date, not turned into a storage string.
                dfi.SetValueIfNotNull("DATEFROM", objValue)
                objValue = Me.DATETO
                ' DATETO is boxed as a Date, or Nothing.
                dfi.SetValueIfNotNull("DATETO", objValue)
                objValue = Me.SEQUENCE
                ' SEQUENCE is boxed as an Integer, or Nothing.
                dfi.SetValueIfNotNull("SEQUENCE", objValue)
                Return dfi
            End Function
        End Class
        
        ''' <summary>
        ''' This holds one interest row. Every field starts as Nothing, so a row built empty sends
        ''' no values.
        ''' </summary>
        Public NotInheritable Class INTEREST_DATAITEM
            
            ''' <summary>
            ''' A new interest row has every field Nothing.
            ''' </summary>
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' ID starts as Nothing.
            ''' </summary>
            Private _ID As System.Nullable(Of Guid)
            Public Property ID() As System.Nullable(Of Guid)
                Get 
                    Return Me._ID
                End Get
                Set
                    Me._ID = value
                End Set
            End Property
            
            ''' <summary>
            ''' CONSTITUENTINTERESTCODEID starts as Nothing.
            ''' </summary>
            Private _CONSTITUENTINTERESTCODEID As System.Nullable(Of Guid)
            Public Property CONSTITUENTINTERESTCODEID() As System.Nullable(Of Guid)
                Get 
                    Return Me._CONSTITUENTINTERESTCODEID
                End Get
                Set
                    Me._CONSTITUENTINTERESTCODEID = value
                End Set
            End Property
            
            ''' <summary>
            ''' NOTE is free text with no length check.
            ''' </summary>
            Private _NOTE As String
            Public Property NOTE() As String
                Get 
                    Return Me._NOTE
                End Get
                Set
                    Me._NOTE = value
                End Set
            End Property
            
            ''' <summary>
            ''' Loads one interest element with no Nothing check; absent keys leave fields
            ''' unchanged.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim objValue As Object = Nothing
                Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As System.Guid
                Dim strValue As String
                objValue = Nothing
                dfv = Nothing
                strValue = Nothing
                guidValue = System.Guid.Empty
                ' ID changes only on a True return.
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = CType(guidValue,System.Nullable(Of Guid))
                End If
                guidValue = System.Guid.Empty
                ' CONSTITUENTINTERESTCODEID follows the same GUID rule.
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", guidValue) Then
                    Me.CONSTITUENTINTERESTCODEID = CType(guidValue,System.Nullable(Of Guid))
                End If
                strValue = Nothing
                ' NOTE takes the element's string as it is.
                If dfi.TryGetValueForPropertyAssignment("NOTE", strValue) Then
                    Me.NOTE = strValue
                End If
                
            End Sub
            
            ''' <summary>
            ''' Each call builds a new item with ID, code ID and note.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim objValue As Object = Nothing
                objValue = Me.ID
                ' ID passes Nothing for a row built in code.
                dfi.SetValueIfNotNull("ID", objValue)
                objValue = Me.CONSTITUENTINTERESTCODEID
                ' CONSTITUENTINTERESTCODEID is passed as a boxed Nullable(Of Guid), or Nothing.
                dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", objValue)
                objValue = Me.NOTE
                ' NOTE is passed as it is.
                dfi.SetValueIfNotNull("NOTE", objValue)
                Return dfi
            End Function
        End Class
        
        ''' <summary>
        ''' Unlike the other row classes this one has no ID, only CONSTITUENTID and ISPRIMARY.
        ''' Nothing here stops two rows from naming the same constituent.
        ''' </summary>
        Public NotInheritable Class GROUPMEMBERS_DATAITEM
            
            ''' <summary>
            ''' A new member row has CONSTITUENTID and ISPRIMARY both Nothing.
            ''' </summary>
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' CONSTITUENTID starts as Nothing and is not checked against any other row.
            ''' </summary>
            Private _CONSTITUENTID As System.Nullable(Of Guid)
            Public Property CONSTITUENTID() As System.Nullable(Of Guid)
                Get 
                    Return Me._CONSTITUENTID
                End Get
                Set
                    Me._CONSTITUENTID = value
                End Set
            End Property
            
            ''' <summary>
            ''' ISPRIMARY starts as Nothing. Nothing here limits the list to one primary member.
            ''' </summary>
            Private _ISPRIMARY As System.Nullable(Of Boolean)
            Public Property ISPRIMARY() As System.Nullable(Of Boolean)
                Get 
                    Return Me._ISPRIMARY
                End Get
                Set
                    Me._ISPRIMARY = value
                End Set
            End Property
            
            ''' <summary>
            ''' Loads one member element with no Nothing check; absent keys leave fields unchanged.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim objValue As Object = Nothing
                Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As System.Guid
                Dim boolValue As Boolean
                objValue = Nothing
                dfv = Nothing
                guidValue = System.Guid.Empty
                ' CONSTITUENTID changes only on a True return.
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
                    Me.CONSTITUENTID = CType(guidValue,System.Nullable(Of Guid))
                End If
                boolValue = false
                ' ISPRIMARY always has a value after a successful read.
                If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) Then
                    Me.ISPRIMARY = CType(boolValue,System.Nullable(Of Boolean))
                End If
                
            End Sub
            
            ''' <summary>
            ''' Each call builds a new item with just the two member keys.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim objValue As Object = Nothing
                objValue = Me.CONSTITUENTID
                ' CONSTITUENTID passes Nothing for a row built in code.
                dfi.SetValueIfNotNull("CONSTITUENTID", objValue)
                objValue = Me.ISPRIMARY
                ' ISPRIMARY passes Nothing unless set.
                dfi.SetValueIfNotNull("ISPRIMARY", objValue)
                Return dfi
            End Function
        End Class
        
        ''' <summary>
        ''' This holds one affiliated education detail row of three catalog IDs. Each one starts as
        ''' Nothing and is sent only when set.
        ''' </summary>
        Public NotInheritable Class AFFILIATEDADDITIONALINFORMATION_DATAITEM
            
            ''' <summary>
            ''' A new affiliated row has every ID Nothing.
            ''' </summary>
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' ID starts as Nothing.
            ''' </summary>
            Private _ID As System.Nullable(Of Guid)
            Public Property ID() As System.Nullable(Of Guid)
                Get 
                    Return Me._ID
                End Get
                Set
                    Me._ID = value
                End Set
            End Property
            
            ''' <summary>
            ''' ACADEMICCATALOGCOLLEGEID starts as Nothing. Nothing here checks it against the
            ''' department or degree type.
            ''' </summary>
            Private _ACADEMICCATALOGCOLLEGEID As System.Nullable(Of Guid)
            Public Property ACADEMICCATALOGCOLLEGEID() As System.Nullable(Of Guid)
                Get 
                    Return Me._ACADEMICCATALOGCOLLEGEID
                End Get
                Set
                    Me._ACADEMICCATALOGCOLLEGEID = value
                End Set
            End Property
            
            ''' <summary>
            ''' ACADEMICCATALOGDEPARTMENTID starts as Nothing.
            ''' </summary>
            Private _ACADEMICCATALOGDEPARTMENTID As System.Nullable(Of Guid)
            Public Property ACADEMICCATALOGDEPARTMENTID() As System.Nullable(Of Guid)
                Get 
                    Return Me._ACADEMICCATALOGDEPARTMENTID
                End Get
                Set
                    Me._ACADEMICCATALOGDEPARTMENTID = value
                End Set
            End Property
            
            ''' <summary>
            ''' ACADEMICCATALOGDEGREETYPEID starts as Nothing.
            ''' </summary>
            Private _ACADEMICCATALOGDEGREETYPEID As System.Nullable(Of Guid)
            Public Property ACADEMICCATALOGDEGREETYPEID() As System.Nullable(Of Guid)
                Get 
                    Return Me._ACADEMICCATALOGDEGREETYPEID
                End Get
                Set
                    Me._ACADEMICCATALOGDEGREETYPEID = value
                End Set
            End Property
            
            ''' <summary>
            ''' Loads one affiliated element with no Nothing check. Each of the four IDs is read in
            ''' turn with the reset-then-read GUID pattern.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim objValue As Object = Nothing
                Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As System.Guid
                objValue = Nothing
                dfv = Nothing
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    ' ID changes only on a True return.
                    Me.ID = CType(guidValue,System.Nullable(Of Guid))
                End If
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", guidValue) Then
                    ' ACADEMICCATALOGCOLLEGEID follows the same rule.
                    Me.ACADEMICCATALOGCOLLEGEID = CType(guidValue,System.Nullable(Of Guid))
                End If
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", guidValue) Then
                    ' ACADEMICCATALOGDEPARTMENTID follows the same rule.
                    Me.ACADEMICCATALOGDEPARTMENTID = CType(guidValue,System.Nullable(Of Guid))
                End If
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEGREETYPEID", guidValue) Then
                    ' ACADEMICCATALOGDEGREETYPEID follows the same rule.
                    Me.ACADEMICCATALOGDEGREETYPEID = CType(guidValue,System.Nullable(Of Guid))
                End If
                
            End Sub
            
            ''' <summary>
            ''' Each call builds a new item with the four ID keys.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim objValue As Object = Nothing
                objValue = Me.ID
                ' ID passes Nothing for a row built in code.
                dfi.SetValueIfNotNull("ID", objValue)
                objValue = Me.ACADEMICCATALOGCOLLEGEID
                ' ACADEMICCATALOGCOLLEGEID passes Nothing unless set.
                dfi.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", objValue)
                objValue = Me.ACADEMICCATALOGDEPARTMENTID
                ' ACADEMICCATALOGDEPARTMENTID passes Nothing unless set.
                dfi.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", objValue)
                objValue = Me.ACADEMICCATALOGDEGREETYPEID
                ' ACADEMICCATALOGDEGREETYPEID passes Nothing unless set.
                dfi.SetValueIfNotNull("ACADEMICCATALOGDEGREETYPEID", objValue)
                Return dfi
            End Function
        End Class
        
        ''' <summary>
        ''' This holds one unaffiliated education detail row of code IDs. The load and save rules
        ''' match the affiliated row.
        ''' </summary>
        Public NotInheritable Class UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
            
            ''' <summary>
            ''' A new unaffiliated row has every ID Nothing.
            ''' </summary>
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' ID starts as Nothing.
            ''' </summary>
            Private _ID As System.Nullable(Of Guid)
            Public Property ID() As System.Nullable(Of Guid)
                Get 
                    Return Me._ID
                End Get
                Set
                    Me._ID = value
                End Set
            End Property
            
            ''' <summary>
            ''' EDUCATIONALCOLLEGECODEID starts as Nothing.
            ''' </summary>
            Private _EDUCATIONALCOLLEGECODEID As System.Nullable(Of Guid)
            Public Property EDUCATIONALCOLLEGECODEID() As System.Nullable(Of Guid)
                Get 
                    Return Me._EDUCATIONALCOLLEGECODEID
                End Get
                Set
                    Me._EDUCATIONALCOLLEGECODEID = value
                End Set
            End Property
            
            ''' <summary>
            ''' EDUCATIONALDEPARTMENTCODEID starts as Nothing.
            ''' </summary>
            Private _EDUCATIONALDEPARTMENTCODEID As System.Nullable(Of Guid)
            Public Property EDUCATIONALDEPARTMENTCODEID() As System.Nullable(Of Guid)
                Get 
                    Return Me._EDUCATIONALDEPARTMENTCODEID
                End Get
                Set
                    Me._EDUCATIONALDEPARTMENTCODEID = value
                End Set
            End Property
            
            ''' <summary>
            ''' EDUCATIONALDEGREETYPECODEID starts as Nothing.
            ''' </summary>
            Private _EDUCATIONALDEGREETYPECODEID As System.Nullable(Of Guid)
            Public Property EDUCATIONALDEGREETYPECODEID() As System.Nullable(Of Guid)
                Get 
                    Return Me._EDUCATIONALDEGREETYPECODEID
                End Get
                Set
                    Me._EDUCATIONALDEGREETYPECODEID = value
                End Set
            End Property
            
            ''' <summary>
            ''' Loads one unaffiliated element with no Nothing check, reading the four IDs in turn.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim objValue As Object = Nothing
                Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As System.Guid
                objValue = Nothing
                dfv = Nothing
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    ' ID changes only on a True return.
                    Me.ID = CType(guidValue,System.Nullable(Of Guid))
                End If
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", guidValue) Then
                    ' EDUCATIONALCOLLEGECODEID follows the same rule.
                    Me.EDUCATIONALCOLLEGECODEID = CType(guidValue,System.Nullable(Of Guid))
                End If
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", guidValue) Then
                    ' EDUCATIONALDEPARTMENTCODEID follows the same rule.
                    Me.EDUCATIONALDEPARTMENTCODEID = CType(guidValue,System.Nullable(Of Guid))
                End If
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEGREETYPECODEID", guidValue) Then
                    ' EDUCATIONALDEGREETYPECODEID follows the same rule.
                    Me.EDUCATIONALDEGREETYPECODEID = CType(guidValue,System.Nullable(Of Guid))
                End If
                
            End Sub
            
            ''' <summary>
            ''' Each call builds a new item with the four ID keys.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim objValue As Object = Nothing
                objValue = Me.ID
                ' ID passes Nothing for a row built in code.
                dfi.SetValueIfNotNull("ID", objValue)
                objValue = Me.EDUCATIONALCOLLEGECODEID
                ' EDUCATIONALCOLLEGECODEID passes Nothing unless set.
                dfi.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", objValue)
                objValue = Me.EDUCATIONALDEPARTMENTCODEID
                ' EDUCATIONALDEPARTMENTCODEID passes Nothing unless set.
                dfi.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", objValue)
                objValue = Me.EDUCATIONALDEGREETYPECODEID
                ' EDUCATIONALDEGREETYPECODEID passes Nothing unless set.
                dfi.SetValueIfNotNull("EDUCATIONALDEGREETYPECODEID", objValue)
                Return dfi
            End Function
        End Class
        
        ''' <summary>
        ''' This holds one involvement row. Its DATEFROM and DATETO are FuzzyDate values loaded from
        ''' either a storage string or the type itself.
        ''' </summary>
        Public NotInheritable Class EDUCATIONALINVOLVEMENT_DATAITEM
            
            ''' <summary>
            ''' A new involvement row has its GUIDs and COMMENT as Nothing and both FuzzyDate fields
            ''' at the type's default.
            ''' </summary>
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' ID starts as Nothing.
            ''' </summary>
            Private _ID As System.Nullable(Of Guid)
            Public Property ID() As System.Nullable(Of Guid)
                Get 
                    Return Me._ID
                End Get
                Set
                    Me._ID = value
                End Set
            End Property
            
            ''' <summary>
            ''' EDUCATIONALINVOLVEMENTTYPECODEID starts as Nothing.
            ''' </summary>
            Private _EDUCATIONALINVOLVEMENTTYPECODEID As System.Nullable(Of Guid)
            Public Property EDUCATIONALINVOLVEMENTTYPECODEID() As System.Nullable(Of Guid)
                Get 
                    Return Me._EDUCATIONALINVOLVEMENTTYPECODEID
                End Get
                Set
                    Me._EDUCATIONALINVOLVEMENTTYPECODEID = value
                End Set
            End Property
            
            ''' <summary>
            ''' EDUCATIONALINVOLVEMENTNAMEID starts as Nothing.
            ''' </summary>
            Private _EDUCATIONALINVOLVEMENTNAMEID As System.Nullable(Of Guid)
            Public Property EDUCATIONALINVOLVEMENTNAMEID() As System.Nullable(Of Guid)
                Get 
                    Return Me._EDUCATIONALINVOLVEMENTNAMEID
                End Get
                Set
                    Me._EDUCATIONALINVOLVEMENTNAMEID = value
                End Set
            End Property
            
            ''' <summary>
            ''' Unlike the outer FuzzyDate fields this one has no initializer and starts at the
            ''' type's default. Saving calls ToStorageString on it even when it was never set.
            ''' </summary>
            Private _DATEFROM As FuzzyDate
            Public Property DATEFROM() As FuzzyDate
                Get 
                    Return Me._DATEFROM
                End Get
                Set
                    Me._DATEFROM = value
                End Set
            End Property
            
            ''' <summary>
            ''' DATETO has no initializer either, so it also starts at the type's default and is
            ''' still passed to ToStorageString on save.
            ''' </summary>
            Private _DATETO As FuzzyDate
            Public Property DATETO() As FuzzyDate
                Get 
                    Return Me._DATETO
                End Get
                Set
                    Me._DATETO = value
                End Set
            End Property
            
            ''' <summary>
            ''' EDUCATIONALINSTITUTIONID starts as Nothing and is independent of the outer
            ''' EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.
            ''' </summary>
            Private _EDUCATIONALINSTITUTIONID As System.Nullable(Of Guid)
            Public Property EDUCATIONALINSTITUTIONID() As System.Nullable(Of Guid)
                Get 
                    Return Me._EDUCATIONALINSTITUTIONID
                End Get
                Set
                    Me._EDUCATIONALINSTITUTIONID = value
                End Set
            End Property
            
            ''' <summary>
            ''' COMMENT is free text with no length check.
            ''' </summary>
            Private _COMMENT As String
            Public Property COMMENT() As String
                Get 
                    Return Me._COMMENT
                End Get
                Set
                    Me._COMMENT = value
                End Set
            End Property
            
            ''' <summary>
            ''' EDUCATIONALINVOLVEMENTAWARDCODEID starts as Nothing.
            ''' </summary>
            Private _EDUCATIONALINVOLVEMENTAWARDCODEID As System.Nullable(Of Guid)
            Public Property EDUCATIONALINVOLVEMENTAWARDCODEID() As System.Nullable(Of Guid)
                Get 
                    Return Me._EDUCATIONALINVOLVEMENTAWARDCODEID
                End Get
                Set
                    Me._EDUCATIONALINVOLVEMENTAWARDCODEID = value
                End Set
            End Property
            
            ''' <summary>
            ''' Loads one involvement element with no Nothing check. The two dates use the wrapper
            ''' pattern, the rest the typed helper.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim objValue As Object = Nothing
                Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As System.Guid
                Dim strValue As String
                objValue = Nothing
                dfv = Nothing
                strValue = Nothing
                guidValue = System.Guid.Empty
                ' ID changes only on a True return.
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = CType(guidValue,System.Nullable(Of Guid))
                End If
                guidValue = System.Guid.Empty
                ' EDUCATIONALINVOLVEMENTTYPECODEID follows the same GUID rule.
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTTYPECODEID", guidValue) Then
                    Me.EDUCATIONALINVOLVEMENTTYPECODEID = CType(guidValue,System.Nullable(Of Guid))
                End If
                guidValue = System.Guid.Empty
                ' EDUCATIONALINVOLVEMENTNAMEID follows the same GUID rule.
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTNAMEID", guidValue) Then
                    Me.EDUCATIONALINVOLVEMENTNAMEID = CType(guidValue,System.Nullable(Of Guid))
                End If
                objValue = Nothing
                dfv = Nothing
                ' DATEFROM keeps its value when the key, wrapper or raw value is missing.
                If dfi.TryGetValue("DATEFROM", dfv) Then
                    If dfv IsNot Nothing Then
                        objValue = dfv.Value
                        If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                            If TypeOf(objValue) Is String Then
                                ' A string is parsed by DataListStringValueToFuzzyDate, the
                                ' reverse of the storage string written on save.
                                Me.DATEFROM = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue,String))
                            Else
                                ' A non-string value is cast directly and throws on an
                                ' incompatible type, which also stops the outer list load.
                                Me.DATEFROM = CType(objValue,FuzzyDate)
                            End If
                        End If
                    End If
                End If
                objValue = Nothing
                dfv = Nothing
                ' DATETO is read with the same steps and is not compared with DATEFROM.
                If dfi.TryGetValue("DATETO", dfv) Then
                    If dfv IsNot Nothing Then
                        objValue = dfv.Value
                        If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                            If TypeOf(objValue) Is String Then
                                ' A string is parsed by DataListStringValueToFuzzyDate.
                                Me.DATETO = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue,String))
                            Else
                                ' A non-string value is cast directly.
                                Me.DATETO = CType(objValue,FuzzyDate)
                            End If
                        End If
                    End If
                End If
                guidValue = System.Guid.Empty
                ' EDUCATIONALINSTITUTIONID follows the usual GUID rule.
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONID", guidValue) Then
                    Me.EDUCATIONALINSTITUTIONID = CType(guidValue,System.Nullable(Of Guid))
                End If
                strValue = Nothing
                ' COMMENT takes the element's string as it is.
                If dfi.TryGetValueForPropertyAssignment("COMMENT", strValue) Then
                    Me.COMMENT = strValue
                End If
                guidValue = System.Guid.Empty
                ' EDUCATIONALINVOLVEMENTAWARDCODEID follows the usual GUID rule.
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTAWARDCODEID", guidValue) Then
                    Me.EDUCATIONALINVOLVEMENTAWARDCODEID = CType(guidValue,System.Nullable(Of Guid))
                End If
                
            End Sub
            
            ''' <summary>
            ''' Each call builds a new item with this row's seven keys.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim objValue As Object = Nothing
                objValue = Me.ID
                ' ID passes Nothing for a row built in code.
                dfi.SetValueIfNotNull("ID", objValue)
                objValue = Me.EDUCATIONALINVOLVEMENTTYPECODEID
                ' EDUCATIONALINVOLVEMENTTYPECODEID passes Nothing unless set.
                dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTTYPECODEID", objValue)
                objValue = Me.EDUCATIONALINVOLVEMENTNAMEID
                ' EDUCATIONALINVOLVEMENTNAMEID passes Nothing unless set.
                dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTNAMEID", objValue)
                ' Both dates are written as storage strings. The load side parses them back
                ' through DataListStringValueToFuzzyDate.
                objValue = Me.DATEFROM.ToStorageString
                dfi.SetValueIfNotNull("DATEFROM", objValue)
                objValue = Me.DATETO.ToStorageString
                ' DATETO is written as a storage string even when never set.
                dfi.SetValueIfNotNull("DATETO", objValue)
                objValue = Me.EDUCATIONALINSTITUTIONID
                ' EDUCATIONALINSTITUTIONID passes Nothing unless set.
                dfi.SetValueIfNotNull("EDUCATIONALINSTITUTIONID", objValue)
                objValue = Me.COMMENT
                ' COMMENT is passed as it is.
                dfi.SetValueIfNotNull("COMMENT", objValue)
                objValue = Me.EDUCATIONALINVOLVEMENTAWARDCODEID
                ' EDUCATIONALINVOLVEMENTAWARDCODEID passes Nothing unless set.
                dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTAWARDCODEID", objValue)
                Return dfi
            End Function
        End Class
        
        ''' <summary>
        ''' This holds one alternate lookup ID row: a type code plus the lookup string, each sent
        ''' only when set.
        ''' </summary>
        Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM
            
            ''' <summary>
            ''' A new lookup row has every field Nothing.
            ''' </summary>
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' ID starts as Nothing.
            ''' </summary>
            Private _ID As System.Nullable(Of Guid)
            Public Property ID() As System.Nullable(Of Guid)
                Get 
                    Return Me._ID
                End Get
                Set
                    Me._ID = value
                End Set
            End Property
            
            ''' <summary>
            ''' ALTERNATELOOKUPIDCODEID starts as Nothing.
            ''' </summary>
            Private _ALTERNATELOOKUPIDCODEID As System.Nullable(Of Guid)
            Public Property ALTERNATELOOKUPIDCODEID() As System.Nullable(Of Guid)
                Get 
                    Return Me._ALTERNATELOOKUPIDCODEID
                End Get
                Set
                    Me._ALTERNATELOOKUPIDCODEID = value
                End Set
            End Property
            
            ''' <summary>
            ''' ALTERNATELOOKUPID is a plain string, stored and sent unchanged.
            ''' </summary>
            Private _ALTERNATELOOKUPID As String
            Public Property ALTERNATELOOKUPID() As String
                Get 
                    Return Me._ALTERNATELOOKUPID
                End Get
                Set
                    Me._ALTERNATELOOKUPID = value
                End Set
            End Property
            
            ''' <summary>
            ''' Loads one lookup element with no Nothing check; absent keys leave fields unchanged.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim objValue As Object = Nothing
                Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As System.Guid
                Dim strValue As String
                objValue = Nothing
                dfv = Nothing
                strValue = Nothing
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    ' ID changes only on a True return.
                    Me.ID = CType(guidValue,System.Nullable(Of Guid))
                End If
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDCODEID", guidValue) Then
                    ' ALTERNATELOOKUPIDCODEID follows the same GUID rule.
                    Me.ALTERNATELOOKUPIDCODEID = CType(guidValue,System.Nullable(Of Guid))
                End If
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", strValue) Then
                    ' ALTERNATELOOKUPID takes the element's string as it is.
                    Me.ALTERNATELOOKUPID = strValue
                End If
                
            End Sub
            
            ''' <summary>
            ''' Each call builds a new item with ID, code ID and lookup string.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim objValue As Object = Nothing
                objValue = Me.ID
                ' ID passes Nothing for a row built in code.
                dfi.SetValueIfNotNull("ID", objValue)
                objValue = Me.ALTERNATELOOKUPIDCODEID
                ' ALTERNATELOOKUPIDCODEID passes Nothing unless set.
                dfi.SetValueIfNotNull("ALTERNATELOOKUPIDCODEID", objValue)
                objValue = Me.ALTERNATELOOKUPID
                ' ALTERNATELOOKUPID is passed as it is.
                dfi.SetValueIfNotNull("ALTERNATELOOKUPID", objValue)
                Return dfi
            End Function
        End Class
        
        ''' <summary>
        ''' This holds one tax declaration row. The two enums have fixed starting values, so they
        ''' are sent even on a row built empty.
        ''' </summary>
        Public NotInheritable Class TAXDECLARATIONS_DATAITEM
            ''' <summary>
            ''' The codes are Written = 0, Oral = 1, Internet = 2, loaded by position from a byte.
            ''' </summary>
            Public Enum DECLARATIONINDICATORCODEVALUES
                ''' <summary>
                ''' Written is code 0 and the starting value of DECLARATIONINDICATORCODE.
                ''' </summary>
                Written
                ''' <summary>
                ''' Oral is code 1; a loaded byte of 1 selects it.
                ''' </summary>
                Oral
                ''' <summary>
                ''' Internet is code 2, the highest named code. A byte of 3 or more casts to an
                ''' unnamed value without error.
                ''' </summary>
                Internet
            End Enum
            ''' <summary>
            ''' The codes are No = 0, Yes = 1, Unknown = 2. Unknown comes last here, unlike the
            ''' gender enums where it is 0, so a byte 0 read into PAYSTAXCODE means No.
            ''' </summary>
            Public Enum PAYSTAXCODEVALUES
                ''' <summary>
                ''' No is code 0, so a loaded byte of 0 for PAYSTAXCODE means No, not Unknown.
                ''' </summary>
                No
                ''' <summary>
                ''' Yes is code 1.
                ''' </summary>
                Yes
                ''' <summary>
                ''' Unknown is code 2 and the row's starting PAYSTAXCODE.
                ''' </summary>
                Unknown
            End Enum
            
            ''' <summary>
            ''' A new row has its GUIDs and dates Nothing and its two enums at Written and Unknown.
            ''' </summary>
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' ID starts as Nothing.
            ''' </summary>
            Private _ID As System.Nullable(Of Guid)
            Public Property ID() As System.Nullable(Of Guid)
                Get 
                    Return Me._ID
                End Get
                Set
                    Me._ID = value
                End Set
            End Property
            
            ''' <summary>
            ''' CHARITYCLAIMREFERENCENUMBERID starts as Nothing.
            ''' </summary>
            Private _CHARITYCLAIMREFERENCENUMBERID As System.Nullable(Of Guid)
            Public Property CHARITYCLAIMREFERENCENUMBERID() As System.Nullable(Of Guid)
                Get 
                    Return Me._CHARITYCLAIMREFERENCENUMBERID
                End Get
                Set
                    Me._CHARITYCLAIMREFERENCENUMBERID = value
                End Set
            End Property
            
            ''' <summary>
            ''' The three declaration dates start as Nothing. Nothing here checks that
            ''' DECLARATIONSTARTS comes before DECLARATIONENDS.
            ''' </summary>
            Private _DECLARATIONMADE As System.Nullable(Of Date)
            Public Property DECLARATIONMADE() As System.Nullable(Of Date)
                Get 
                    Return Me._DECLARATIONMADE
                End Get
                Set
                    Me._DECLARATIONMADE = value
                End Set
            End Property
            
            ''' <summary>
            ''' DECLARATIONSTARTS starts as Nothing.
            ''' </summary>
            Private _DECLARATIONSTARTS As System.Nullable(Of Date)
            Public Property DECLARATIONSTARTS() As System.Nullable(Of Date)
                Get 
                    Return Me._DECLARATIONSTARTS
                End Get
                Set
                    Me._DECLARATIONSTARTS = value
                End Set
            End Property
            
            ''' <summary>
            ''' DECLARATIONENDS starts as Nothing, so an open-ended declaration sends no end date.
            ''' </summary>
            Private _DECLARATIONENDS As System.Nullable(Of Date)
            Public Property DECLARATIONENDS() As System.Nullable(Of Date)
                Get 
                    Return Me._DECLARATIONENDS
                End Get
                Set
                    Me._DECLARATIONENDS = value
                End Set
            End Property
            
            ''' <summary>
            ''' This starts as Written (0), which is also the enum's zero value.
            ''' </summary>
            Private _DECLARATIONINDICATORCODE As ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM.DECLARATIONINDICATORCODEVALUES = ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM.DECLARATIONINDICATORCODEVALUES.Written
            Public Property DECLARATIONINDICATORCODE() As ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM.DECLARATIONINDICATORCODEVALUES
                Get 
                    Return Me._DECLARATIONINDICATORCODE
                End Get
                Set
                    Me._DECLARATIONINDICATORCODE = value
                End Set
            End Property
            
            ''' <summary>
            ''' DECLARATIONSOURCECODEID starts as Nothing.
            ''' </summary>
            Private _DECLARATIONSOURCECODEID As System.Nullable(Of Guid)
            Public Property DECLARATIONSOURCECODEID() As System.Nullable(Of Guid)
                Get 
                    Return Me._DECLARATIONSOURCECODEID
                End Get
                Set
                    Me._DECLARATIONSOURCECODEID = value
                End Set
            End Property
            
            ''' <summary>
            ''' This starts as Unknown (2), not the enum's zero value No, so a row built empty sends
            ''' 2.
            ''' </summary>
            Private _PAYSTAXCODE As ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM.PAYSTAXCODEVALUES = ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM.PAYSTAXCODEVALUES.Unknown
            Public Property PAYSTAXCODE() As ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM.PAYSTAXCODEVALUES
                Get 
                    Return Me._PAYSTAXCODE
                End Get
                Set
                    Me._PAYSTAXCODE = value
                End Set
            End Property
            
            ''' <summary>
            ''' This has no Nothing check and uses the same merge rule as the other rows. Enum reads
            ''' reset enumByteValue to 0 first.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                ' These scratch values serve only this row's reads.
                Dim objValue As Object = Nothing
                Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim tempDate As System.Nullable(Of Date)
                Dim guidValue As System.Guid
                ' The byte is declared at 0 and reset again before each enum read.
                Dim enumByteValue As Byte = CType(0,Byte)
                objValue = Nothing
                dfv = Nothing
                guidValue = System.Guid.Empty
                ' ID changes only on a True return.
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = CType(guidValue,System.Nullable(Of Guid))
                End If
                guidValue = System.Guid.Empty
                ' CHARITYCLAIMREFERENCENUMBERID follows the same GUID rule.
                If dfi.TryGetValueForPropertyAssignment("CHARITYCLAIMREFERENCENUMBERID", guidValue) Then
                    Me.CHARITYCLAIMREFERENCENUMBERID = CType(guidValue,System.Nullable(Of Guid))
                End If
                ' The three dates share tempDate; each assignment depends only on its own call's
                ' return.
                If dfi.TryGetValueForPropertyAssignment("DECLARATIONMADE", tempDate) Then
                    Me.DECLARATIONMADE = tempDate
                End If
                ' DECLARATIONSTARTS is assigned only when its read returns True.
                If dfi.TryGetValueForPropertyAssignment("DECLARATIONSTARTS", tempDate) Then
                    Me.DECLARATIONSTARTS = tempDate
                End If
                ' DECLARATIONENDS is assigned only when its read returns True.
                If dfi.TryGetValueForPropertyAssignment("DECLARATIONENDS", tempDate) Then
                    Me.DECLARATIONENDS = tempDate
                End If
                ' The reset before each enum read keeps the indicator read from affecting
                ' PAYSTAXCODE. Only a True return leads to a cast.
                enumByteValue = CType(0,Byte)
                ' For example, a byte of 2 gives Internet. A row whose element lacks this key
                ' keeps Written.
                If dfi.TryGetValueForPropertyAssignment("DECLARATIONINDICATORCODE", enumByteValue) Then
                    Me.DECLARATIONINDICATORCODE = CType(enumByteValue,ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM.DECLARATIONINDICATORCODEVALUES)
                End If
                guidValue = System.Guid.Empty
                ' DECLARATIONSOURCECODEID follows the usual GUID rule.
                If dfi.TryGetValueForPropertyAssignment("DECLARATIONSOURCECODEID", guidValue) Then
                    Me.DECLARATIONSOURCECODEID = CType(guidValue,System.Nullable(Of Guid))
                End If
                enumByteValue = CType(0,Byte)
                ' A byte of 1 gives Yes. A row whose element lacks this key keeps Unknown.
                If dfi.TryGetValueForPropertyAssignment("PAYSTAXCODE", enumByteValue) Then
                    Me.PAYSTAXCODE = CType(enumByteValue,ConstituentBatchRowCommitAddForm2Data.TAXDECLARATIONS_DATAITEM.PAYSTAXCODEVALUES)
                End If
                
            End Sub
            
            ''' <summary>
            ''' Each call builds a new item with this row's eight keys.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim objValue As Object = Nothing
                objValue = Me.ID
                ' ID passes Nothing for a row built in code.
                dfi.SetValueIfNotNull("ID", objValue)
                objValue = Me.CHARITYCLAIMREFERENCENUMBERID
                ' CHARITYCLAIMREFERENCENUMBERID passes Nothing unless set.
                dfi.SetValueIfNotNull("CHARITYCLAIMREFERENCENUMBERID", objValue)
                objValue = Me.DECLARATIONMADE
                ' The three declaration dates are boxed as Dates, not storage strings.
                dfi.SetValueIfNotNull("DECLARATIONMADE", objValue)
                objValue = Me.DECLARATIONSTARTS
                ' DECLARATIONSTARTS passes Nothing unless set.
                dfi.SetValueIfNotNull("DECLARATIONSTARTS", objValue)
                objValue = Me.DECLARATIONENDS
                ' DECLARATIONENDS passes Nothing unless set.
                dfi.SetValueIfNotNull("DECLARATIONENDS", objValue)
                ' The boxed enums here are never Nothing, so both codes are passed on every save,
                ' Written (0) and Unknown (2) on an untouched row.
                objValue = Me.DECLARATIONINDICATORCODE
                dfi.SetValueIfNotNull("DECLARATIONINDICATORCODE", objValue)
                objValue = Me.DECLARATIONSOURCECODEID
                ' DECLARATIONSOURCECODEID passes Nothing unless set.
                dfi.SetValueIfNotNull("DECLARATIONSOURCECODEID", objValue)
                objValue = Me.PAYSTAXCODE
                ' PAYSTAXCODE is boxed as PAYSTAXCODEVALUES, and the load side reads it back as a
                ' Byte and casts it by position.
                dfi.SetValueIfNotNull("PAYSTAXCODE", objValue)
                Return dfi
            End Function
        End Class
    End Class
End Namespace
