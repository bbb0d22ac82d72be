Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.Relationship

  ''' <summary>
  ''' Holds one load of the relationship edit form, including its address, phone and email parts.
  ''' Every scalar is Nullable or a reference type, so a field absent from the loaded item stays
  ''' Nothing. It can then be told apart from False, zero or Guid.Empty when the save item is built.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class IndividualRecordToOrganizationRelationshipEditDataFormData
    Inherits EditFormData

    ''' <summary>
    ''' These private fields back the public properties of the same name further down. Each getter
    ''' and setter reads or writes its field directly, with no conversion, check or side effect, so
    ''' a field and its property hold the same value at all times.
    ''' </summary>
    Private _RELATIONSHIPCONSTITUENTID As Guid?
    Private _RECIPROCALCONSTITUENTID As Guid?
    Private _RECIPROCALTYPECODEID As Guid?
    Private _RELATIONSHIPTYPECODEID As Guid?
    Private _ORGPRIMARYADDRESSID As Guid?
    ''' <summary>
    ''' The relationship dates are Date?. In SetValues they are read through the single shared
    ''' dateTimeValue. On save they are boxed, so an unset date reaches SetValueIfNotNull as Nothing
    ''' rather than as a default date.
    ''' </summary>
    Private _RELATIONSHIPSTARTDATE As Date?
    Private _RELATIONSHIPENDDATE As Date?
    Private _ISCONTACT As Boolean?
    Private _ISPRIMARYCONTACT As Boolean?
    Private _CONTACTTYPECODEID As Guid?
    ''' <summary>
    ''' String fields start as Nothing. Nothing and an empty string are different values here:
    ''' Nothing stays Nothing when it is put into objectProperty on save, while an empty string is a
    ''' real String object and is passed along as one.
    ''' </summary>
    Private _POSITION As String
    Private _CONSTITUENTNAME As String
    Private _RECIPROCALCONSTITUENTNAME As String
    Private _ISPRIMARYBUSINESS As Boolean?
    Private _ISMATCHINGGIFTRELATIONSHIP As Boolean?
    ''' <summary>
    ''' The address fields run from here to _LOT and on through _DONOTMAIL. They are loaded by
    ''' SetValues in this same declaration order, and BuildDataFormItemForSave writes them in the
    ''' same relative order. This lets a field be matched quickly across the three places when one
    ''' is added or renamed.
    ''' </summary>
    Private _RELATIONADDRESSID As Guid?
    Private _ADDADDRESS As Boolean?
    Private _EDITADDRESS As Boolean?
    Private _ADDRESSTYPECODEID As Guid?
    Private _ADDRESSBLOCK As String
    Private _CITY As String
    Private _STATEID As Guid?
    Private _POSTCODE As String
    Private _COUNTRYID As Guid?
    Private _CART As String
    Private _DPC As String
    Private _LOT As String
    ''' <summary>
    ''' _STARTDATE, _ENDDATE, _NCOAMOVEDATE and the two phone times are the only scalar fields not
    ''' wrapped in Nullable. Each holds its type's default until SetValues assigns it, and SetValues
    ''' converts it from a storage string when the loaded value arrives as text.
    ''' </summary>
    Private _STARTDATE As MonthDay
    Private _ENDDATE As MonthDay
    Private _PRIMARY As Boolean?
    Private _DONOTMAIL As Boolean?
    ''' <summary>
    ''' Of the three spouse fields, _SPOUSENAME and _SPOUSEHASMATCHINGADDRESSES are filled on load
    ''' only. _UPDATEMATCHINGSPOUSEADDRESSES is the one that goes into the save item.
    ''' </summary>
    Private _SPOUSENAME As String
    Private _SPOUSEHASMATCHINGADDRESSES As Boolean?
    Private _UPDATEMATCHINGSPOUSEADDRESSES As Boolean?
    Private _OMITFROMVALIDATION As Boolean?
    Private _COUNTYCODEID As Guid?
    Private _CONGRESSIONALDISTRICTCODEID As Guid?
    Private _STATEHOUSEDISTRICTCODEID As Guid?
    Private _STATESENATEDISTRICTCODEID As Guid?
    Private _LOCALPRECINCTCODEID As Guid?
    Private _INFOSOURCECODEID As Guid?
    Private _REGIONCODEID As Guid?
    ''' <summary>
    ''' _LASTVALIDATIONATTEMPTDATE, _VALIDATIONMESSAGE and _CERTIFICATIONDATA are both loaded and
    ''' saved. Values read in by SetValues are therefore written back by BuildDataFormItemForSave
    ''' unless code changes them in between.
    ''' </summary>
    Private _LASTVALIDATIONATTEMPTDATE As Date?
    Private _VALIDATIONMESSAGE As String
    Private _CERTIFICATIONDATA As Integer?
    ''' <summary>
    ''' The fields from _NCOALASTSUBMITDATE to _NCOAMAILGRADE have setters like the others. Because
    ''' the save item leaves them out, a value assigned to one of them stays on this object alone.
    ''' </summary>
    Private _NCOALASTSUBMITDATE As Date?
    Private _NCOARETURN As String
    Private _NCOAFOOTNOTE As String
    Private _NCOADPVFOOTNOTE As String
    Private _NCOAMOVEDATE As FuzzyDate
    Private _NCOADMASUPPRESSION As Boolean?
    Private _NCOAMAILGRADE As String
    ''' <summary>
    ''' These are public fields, not properties. Only SetValues fills them, and
    ''' BuildDataFormItemForSave never writes them. They stay Nothing when the loaded item has no
    ''' such list.
    ''' </summary>
    Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
    ''' <summary>
    ''' SetValues replaces the whole array reference when the list is present. It never appends to
    ''' an array already held. Because this is a public field, any caller can also swap or edit the
    ''' array, and nothing here notices.
    ''' </summary>
    Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
    ''' <summary>
    ''' UPDATECONTACTS is written on save. HASCONTACTS next to it is only loaded, so setting
    ''' HASCONTACTS changes nothing in the item that is sent.
    ''' </summary>
    Private _UPDATECONTACTS As Boolean?
    Private _HASCONTACTS As Boolean?
    Private _DONOTMAILREASONCODEID As Guid?
    Private _INFOSOURCECOMMENTS As String
    Private _COMMENTS As String
    ''' <summary>
    ''' Both constituent-type fields are Integer?, so a type that was never loaded stays Nothing
    ''' rather than reading as zero. CONSTITUENTTYPE is filled by SetValues but, like the reciprocal
    ''' type, is not part of the save item.
    ''' </summary>
    Private _CONSTITUENTTYPE As Integer?
    ''' <summary>
    ''' The phone group runs from _RELATIONPHONEID to _PHONEINFOSOURCECOMMENTS. It is declared,
    ''' loaded by SetValues and written by BuildDataFormItemForSave in exactly the same order, and
    ''' every member of the group is saved.
    ''' </summary>
    Private _RELATIONPHONEID As Guid?
    Private _ADDPHONE As Boolean?
    Private _EDITPHONE As Boolean?
    Private _PHONETYPECODEID As Guid?
    Private _NUMBER As String
    Private _PHONECOUNTRYID As Guid?
    Private _PHONESTARTTIME As HourMinute
    Private _PHONEENDTIME As HourMinute
    Private _PHONESTARTDATE As Date?
    Private _PHONEENDDATE As Date?
    Private _PHONEPRIMARY As Boolean?
    Private _DONOTCALL As Boolean?
    Private _DONOTCALLREASONCODEID As Guid?
    Private _PHONEISCONFIDENTIAL As Boolean?
    Private _PHONEINFOSOURCECODEID As Guid?
    Private _PHONEINFOSOURCECOMMENTS As String
    ''' <summary>
    ''' The email group runs from _RELATIONEMAILADDRESSID to _EMAILADDRESSINFOSOURCECOMMENTS. Like
    ''' the phone group, it keeps the same order in the declarations, in SetValues and in the save
    ''' builder, and all of its fields are written on save.
    ''' </summary>
    Private _RELATIONEMAILADDRESSID As Guid?
    Private _ADDEMAILADDRESS As Boolean?
    Private _EDITEMAILADDRESS As Boolean?
    Private _EMAILADDRESSTYPECODEID As Guid?
    Private _EMAILADDRESS As String
    Private _EMAILADDRESSPRIMARY As Boolean?
    Private _DONOTEMAIL As Boolean?
    Private _EMAILADDRESSINFOSOURCECODEID As Guid?
    Private _EMAILADDRESSINFOSOURCECOMMENTS As String
    ''' <summary>
    ''' _RECIPROCALCONSTITUENTTYPE is the last field loaded by SetValues. No line of
    ''' BuildDataFormItemForSave reads it.
    ''' </summary>
    Private _RECIPROCALCONSTITUENTTYPE As Integer?

    'Default constructor for programatic creation
    Public Sub New()
      ' No record ID is passed to the base. Every property starts as Nothing until set by code or
      ' by SetValuesFromDataFormItem.
      MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' request must not be Nothing, because its RecordID is read before the reply is checked. A
    ''' reply of Nothing, or one with no DataFormItem, leaves every property Nothing instead of
    ''' failing.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      MyBase.new(request.RecordID)
      If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' This constructor has no MyBase.New call, so Visual Basic runs the base class's parameterless
    ''' constructor. Unlike the load-reply constructor, it passes no record ID from a request to the
    ''' base.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
      ' An item of Nothing is accepted and leaves every property Nothing.
      If dfi IsNot Nothing Then
        SetValues(dfi)
      End If
    End Sub

    ''' <summary>
    ''' The XML text is passed to an inherited overload of SetValuesFromDataFormItem that takes a
    ''' String, because the override in this class accepts only a DataFormItem. As in the
    ''' DataFormItem constructor, no record ID is passed to the base.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Like every property in this class, the setter stores the value as given and raises no event.
    ''' A later call to SetValues or SetValuesFromDataFormItem overwrites it only when the loaded
    ''' item holds this field.
    ''' </summary>
    Public Property RELATIONSHIPCONSTITUENTID() As Guid?
      Get
        Return _RELATIONSHIPCONSTITUENTID
      End Get
      Set(ByVal value As Guid?)
        _RELATIONSHIPCONSTITUENTID = value
      End Set
    End Property

    ''' <summary>
    ''' RECIPROCALCONSTITUENTID is filled during load. Because the save builder skips it, assigning
    ''' it here does not change which constituent the saved item names.
    ''' </summary>
    Public Property RECIPROCALCONSTITUENTID() As Guid?
      Get
        Return _RECIPROCALCONSTITUENTID
      End Get
      Set(ByVal value As Guid?)
        _RECIPROCALCONSTITUENTID = value
      End Set
    End Property

    ''' <summary>
    ''' RECIPROCALTYPECODEID is the first key that BuildDataFormItemForSave writes. When it is
    ''' Nothing, the save item simply has no entry for it.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID() As Guid?
      Get
        Return _RECIPROCALTYPECODEID
      End Get
      Set(ByVal value As Guid?)
        _RECIPROCALTYPECODEID = value
      End Set
    End Property

    Public Property RELATIONSHIPTYPECODEID() As Guid?
      Get
        Return _RELATIONSHIPTYPECODEID
      End Get
      Set(ByVal value As Guid?)
        _RELATIONSHIPTYPECODEID = value
      End Set
    End Property

    ''' <summary>
    ''' ORGPRIMARYADDRESSID is read on load with the same guidValue reset-and-read pattern as the
    ''' other GUIDs, but it is left out of the save item.
    ''' </summary>
    Public Property ORGPRIMARYADDRESSID() As Guid?
      Get
        Return _ORGPRIMARYADDRESSID
      End Get
      Set(ByVal value As Guid?)
        _ORGPRIMARYADDRESSID = value
      End Set
    End Property

    ''' <summary>
    ''' The start and end dates are stored and sent independently. No comparison between the two is
    ''' made anywhere in this class.
    ''' </summary>
    Public Property RELATIONSHIPSTARTDATE() As Date?
      Get
        Return _RELATIONSHIPSTARTDATE
      End Get
      Set(ByVal value As Date?)
        _RELATIONSHIPSTARTDATE = value
      End Set
    End Property

    Public Property RELATIONSHIPENDDATE() As Date?
      Get
        Return _RELATIONSHIPENDDATE
      End Get
      Set(ByVal value As Date?)
        _RELATIONSHIPENDDATE = value
      End Set
    End Property

    ''' <summary>
    ''' The Boolean? flags have three states. Nothing is left out of the save item, while False is
    ''' boxed to a real Boolean and written. For example, ISCONTACT = False sends False, but
    ''' ISCONTACT left as Nothing sends nothing for that key.
    ''' </summary>
    Public Property ISCONTACT() As Boolean?
      Get
        Return _ISCONTACT
      End Get
      Set(ByVal value As Boolean?)
        _ISCONTACT = value
      End Set
    End Property

    Public Property ISPRIMARYCONTACT() As Boolean?
      Get
        Return _ISPRIMARYCONTACT
      End Get
      Set(ByVal value As Boolean?)
        _ISPRIMARYCONTACT = value
      End Set
    End Property

    Public Property CONTACTTYPECODEID() As Guid?
      Get
        Return _CONTACTTYPECODEID
      End Get
      Set(ByVal value As Guid?)
        _CONTACTTYPECODEID = value
      End Set
    End Property

    ''' <summary>
    ''' POSITION is loaded from the item and written back on save as a plain String. Nothing is not
    ''' sent, and an empty string is sent as an empty value.
    ''' </summary>
    Public Property POSITION() As String
      Get
        Return _POSITION
      End Get
      Set(ByVal value As String)
        _POSITION = value
      End Set
    End Property

    ''' <summary>
    ''' CONSTITUENTNAME and RECIPROCALCONSTITUENTNAME are filled by SetValues through stringValue
    ''' and are available for display. The save item does not carry either name.
    ''' </summary>
    Public Property CONSTITUENTNAME() As String
      Get
        Return _CONSTITUENTNAME
      End Get
      Set(ByVal value As String)
        _CONSTITUENTNAME = value
      End Set
    End Property

    Public Property RECIPROCALCONSTITUENTNAME() As String
      Get
        Return _RECIPROCALCONSTITUENTNAME
      End Get
      Set(ByVal value As String)
        _RECIPROCALCONSTITUENTNAME = value
      End Set
    End Property

    Public Property ISPRIMARYBUSINESS() As Boolean?
      Get
        Return _ISPRIMARYBUSINESS
      End Get
      Set(ByVal value As Boolean?)
        _ISPRIMARYBUSINESS = value
      End Set
    End Property

    Public Property ISMATCHINGGIFTRELATIONSHIP() As Boolean?
      Get
        Return _ISMATCHINGGIFTRELATIONSHIP
      End Get
      Set(ByVal value As Boolean?)
        _ISMATCHINGGIFTRELATIONSHIP = value
      End Set
    End Property

    Public Property RELATIONADDRESSID() As Guid?
      Get
        Return _RELATIONADDRESSID
      End Get
      Set(ByVal value As Guid?)
        _RELATIONADDRESSID = value
      End Set
    End Property

    ''' <summary>
    ''' ADDADDRESS and EDITADDRESS are stored and sent as separate flags. This class does not check
    ''' or enforce any relationship between them, nor between them and RELATIONADDRESSID.
    ''' </summary>
    Public Property ADDADDRESS() As Boolean?
      Get
        Return _ADDADDRESS
      End Get
      Set(ByVal value As Boolean?)
        _ADDADDRESS = value
      End Set
    End Property

    Public Property EDITADDRESS() As Boolean?
      Get
        Return _EDITADDRESS
      End Get
      Set(ByVal value As Boolean?)
        _EDITADDRESS = value
      End Set
    End Property

    Public Property ADDRESSTYPECODEID() As Guid?
      Get
        Return _ADDRESSTYPECODEID
      End Get
      Set(ByVal value As Guid?)
        _ADDRESSTYPECODEID = value
      End Set
    End Property

    ''' <summary>
    ''' ADDRESSBLOCK, CITY, CART, DPC and LOT are plain strings, read through stringValue and
    ''' written on save just as they are held.
    ''' </summary>
    Public Property ADDRESSBLOCK() As String
      Get
        Return _ADDRESSBLOCK
      End Get
      Set(ByVal value As String)
        _ADDRESSBLOCK = value
      End Set
    End Property

    Public Property CITY() As String
      Get
        Return _CITY
      End Get
      Set(ByVal value As String)
        _CITY = value
      End Set
    End Property

    Public Property STATEID() As Guid?
      Get
        Return _STATEID
      End Get
      Set(ByVal value As Guid?)
        _STATEID = value
      End Set
    End Property

    ''' <summary>
    ''' POSTCODE is a String even when the loaded value is not text. SetValues converts such a value
    ''' with CType, so a loaded Integer 2000 becomes the string "2000" here.
    ''' </summary>
    Public Property POSTCODE() As String
      Get
        Return _POSTCODE
      End Get
      Set(ByVal value As String)
        _POSTCODE = value
      End Set
    End Property

    Public Property COUNTRYID() As Guid?
      Get
        Return _COUNTRYID
      End Get
      Set(ByVal value As Guid?)
        _COUNTRYID = value
      End Set
    End Property

    Public Property CART() As String
      Get
        Return _CART
      End Get
      Set(ByVal value As String)
        _CART = value
      End Set
    End Property

    Public Property DPC() As String
      Get
        Return _DPC
      End Get
      Set(ByVal value As String)
        _DPC = value
      End Set
    End Property

    Public Property LOT() As String
      Get
        Return _LOT
      End Get
      Set(ByVal value As String)
        _LOT = value
      End Set
    End Property

    ''' <summary>
    ''' The getter returns the MonthDay itself. The save item holds STARTDATE.ToStorageString()
    ''' instead, so code that reads this property and code that reads the saved item see different
    ''' types.
    ''' </summary>
    Public Property STARTDATE() As MonthDay
      Get
        Return _STARTDATE
      End Get
      Set(ByVal value As MonthDay)
        _STARTDATE = value
      End Set
    End Property

    Public Property ENDDATE() As MonthDay
      Get
        Return _ENDDATE
      End Get
      Set(ByVal value As MonthDay)
        _ENDDATE = value
      End Set
    End Property

    ''' <summary>
    ''' PRIMARY and DONOTMAIL are the address flags. Both are read through booleanValue on load and
    ''' boxed on save, so a loaded False survives the round trip as False rather than as Nothing.
    ''' </summary>
    Public Property PRIMARY() As Boolean?
      Get
        Return _PRIMARY
      End Get
      Set(ByVal value As Boolean?)
        _PRIMARY = value
      End Set
    End Property

    Public Property DONOTMAIL() As Boolean?
      Get
        Return _DONOTMAIL
      End Get
      Set(ByVal value As Boolean?)
        _DONOTMAIL = value
      End Set
    End Property

    Public Property SPOUSENAME() As String
      Get
        Return _SPOUSENAME
      End Get
      Set(ByVal value As String)
        _SPOUSENAME = value
      End Set
    End Property

    ''' <summary>
    ''' SPOUSEHASMATCHINGADDRESSES is filled on load, but the save item does not carry it. Only
    ''' UPDATEMATCHINGSPOUSEADDRESSES is sent back.
    ''' </summary>
    Public Property SPOUSEHASMATCHINGADDRESSES() As Boolean?
      Get
        Return _SPOUSEHASMATCHINGADDRESSES
      End Get
      Set(ByVal value As Boolean?)
        _SPOUSEHASMATCHINGADDRESSES = value
      End Set
    End Property

    Public Property UPDATEMATCHINGSPOUSEADDRESSES() As Boolean?
      Get
        Return _UPDATEMATCHINGSPOUSEADDRESSES
      End Get
      Set(ByVal value As Boolean?)
        _UPDATEMATCHINGSPOUSEADDRESSES = value
      End Set
    End Property

    ''' <summary>
    ''' OMITFROMVALIDATION is loaded and saved in the same position within the address group,
    ''' between the spouse flag and the district code IDs.
    ''' </summary>
    Public Property OMITFROMVALIDATION() As Boolean?
      Get
        Return _OMITFROMVALIDATION
      End Get
      Set(ByVal value As Boolean?)
        _OMITFROMVALIDATION = value
      End Set
    End Property

    ''' <summary>
    ''' The county, district, precinct, info-source and region code IDs are each read through
    ''' guidValue with a reset before the read. All of them are written on save.
    ''' </summary>
    Public Property COUNTYCODEID() As Guid?
      Get
        Return _COUNTYCODEID
      End Get
      Set(ByVal value As Guid?)
        _COUNTYCODEID = value
      End Set
    End Property

    Public Property CONGRESSIONALDISTRICTCODEID() As Guid?
      Get
        Return _CONGRESSIONALDISTRICTCODEID
      End Get
      Set(ByVal value As Guid?)
        _CONGRESSIONALDISTRICTCODEID = value
      End Set
    End Property

    Public Property STATEHOUSEDISTRICTCODEID() As Guid?
      Get
        Return _STATEHOUSEDISTRICTCODEID
      End Get
      Set(ByVal value As Guid?)
        _STATEHOUSEDISTRICTCODEID = value
      End Set
    End Property

    Public Property STATESENATEDISTRICTCODEID() As Guid?
      Get
        Return _STATESENATEDISTRICTCODEID
      End Get
      Set(ByVal value As Guid?)
        _STATESENATEDISTRICTCODEID = value
      End Set
    End Property

    Public Property LOCALPRECINCTCODEID() As Guid?
      Get
        Return _LOCALPRECINCTCODEID
      End Get
      Set(ByVal value As Guid?)
        _LOCALPRECINCTCODEID = value
      End Set
    End Property

    Public Property INFOSOURCECODEID() As Guid?
      Get
        Return _INFOSOURCECODEID
      End Get
      Set(ByVal value As Guid?)
        _INFOSOURCECODEID = value
      End Set
    End Property

    Public Property REGIONCODEID() As Guid?
      Get
        Return _REGIONCODEID
      End Get
      Set(ByVal value As Guid?)
        _REGIONCODEID = value
      End Set
    End Property

    Public Property LASTVALIDATIONATTEMPTDATE() As Date?
      Get
        Return _LASTVALIDATIONATTEMPTDATE
      End Get
      Set(ByVal value As Date?)
        _LASTVALIDATIONATTEMPTDATE = value
      End Set
    End Property

    Public Property VALIDATIONMESSAGE() As String
      Get
        Return _VALIDATIONMESSAGE
      End Get
      Set(ByVal value As String)
        _VALIDATIONMESSAGE = value
      End Set
    End Property

    ''' <summary>
    ''' On load, CERTIFICATIONDATA takes text through DataListStringValueToInt and a number through
    ''' a cast to Int32?. On save it is boxed as a plain Integer, so a reload of that saved value
    ''' takes the cast path.
    ''' </summary>
    Public Property CERTIFICATIONDATA() As Integer?
      Get
        Return _CERTIFICATIONDATA
      End Get
      Set(ByVal value As Integer?)
        _CERTIFICATIONDATA = value
      End Set
    End Property

    Public Property NCOALASTSUBMITDATE() As Date?
      Get
        Return _NCOALASTSUBMITDATE
      End Get
      Set(ByVal value As Date?)
        _NCOALASTSUBMITDATE = value
      End Set
    End Property

    Public Property NCOARETURN() As String
      Get
        Return _NCOARETURN
      End Get
      Set(ByVal value As String)
        _NCOARETURN = value
      End Set
    End Property

    Public Property NCOAFOOTNOTE() As String
      Get
        Return _NCOAFOOTNOTE
      End Get
      Set(ByVal value As String)
        _NCOAFOOTNOTE = value
      End Set
    End Property

    Public Property NCOADPVFOOTNOTE() As String
      Get
        Return _NCOADPVFOOTNOTE
      End Get
      Set(ByVal value As String)
        _NCOADPVFOOTNOTE = value
      End Set
    End Property

    ''' <summary>
    ''' NCOAMOVEDATE is a FuzzyDate, not a Date?, and is filled only by SetValues. The save builder
    ''' never reads it.
    ''' </summary>
    Public Property NCOAMOVEDATE() As FuzzyDate
      Get
        Return _NCOAMOVEDATE
      End Get
      Set(ByVal value As FuzzyDate)
        _NCOAMOVEDATE = value
      End Set
    End Property

    Public Property NCOADMASUPPRESSION() As Boolean?
      Get
        Return _NCOADMASUPPRESSION
      End Get
      Set(ByVal value As Boolean?)
        _NCOADMASUPPRESSION = value
      End Set
    End Property

    Public Property NCOAMAILGRADE() As String
      Get
        Return _NCOAMAILGRADE
      End Get
      Set(ByVal value As String)
        _NCOAMAILGRADE = value
      End Set
    End Property

    ''' <summary>
    ''' UPDATECONTACTS is sent on save; HASCONTACTS below it is not.
    ''' </summary>
    Public Property UPDATECONTACTS() As Boolean?
      Get
        Return _UPDATECONTACTS
      End Get
      Set(ByVal value As Boolean?)
        _UPDATECONTACTS = value
      End Set
    End Property

    Public Property HASCONTACTS() As Boolean?
      Get
        Return _HASCONTACTS
      End Get
      Set(ByVal value As Boolean?)
        _HASCONTACTS = value
      End Set
    End Property

    Public Property DONOTMAILREASONCODEID() As Guid?
      Get
        Return _DONOTMAILREASONCODEID
      End Get
      Set(ByVal value As Guid?)
        _DONOTMAILREASONCODEID = value
      End Set
    End Property

    Public Property INFOSOURCECOMMENTS() As String
      Get
        Return _INFOSOURCECOMMENTS
      End Get
      Set(ByVal value As String)
        _INFOSOURCECOMMENTS = value
      End Set
    End Property

    Public Property COMMENTS() As String
      Get
        Return _COMMENTS
      End Get
      Set(ByVal value As String)
        _COMMENTS = value
      End Set
    End Property

    ''' <summary>
    ''' CONSTITUENTTYPE can be set here, but nothing in BuildDataFormItemForSave reads it.
    ''' </summary>
    Public Property CONSTITUENTTYPE() As Integer?
      Get
        Return _CONSTITUENTTYPE
      End Get
      Set(ByVal value As Integer?)
        _CONSTITUENTTYPE = value
      End Set
    End Property

    Public Property RELATIONPHONEID() As Guid?
      Get
        Return _RELATIONPHONEID
      End Get
      Set(ByVal value As Guid?)
        _RELATIONPHONEID = value
      End Set
    End Property

    Public Property ADDPHONE() As Boolean?
      Get
        Return _ADDPHONE
      End Get
      Set(ByVal value As Boolean?)
        _ADDPHONE = value
      End Set
    End Property

    Public Property EDITPHONE() As Boolean?
      Get
        Return _EDITPHONE
      End Get
      Set(ByVal value As Boolean?)
        _EDITPHONE = value
      End Set
    End Property

    Public Property PHONETYPECODEID() As Guid?
      Get
        Return _PHONETYPECODEID
      End Get
      Set(ByVal value As Guid?)
        _PHONETYPECODEID = value
      End Set
    End Property

    ''' <summary>
    ''' NUMBER is held and sent as the text given. No parsing or formatting of the number happens in
    ''' this class.
    ''' </summary>
    Public Property NUMBER() As String
      Get
        Return _NUMBER
      End Get
      Set(ByVal value As String)
        _NUMBER = value
      End Set
    End Property

    Public Property PHONECOUNTRYID() As Guid?
      Get
        Return _PHONECOUNTRYID
      End Get
      Set(ByVal value As Guid?)
        _PHONECOUNTRYID = value
      End Set
    End Property

    ''' <summary>
    ''' PHONESTARTTIME and PHONEENDTIME return HourMinute values. The save builder converts each one
    ''' with ToStorageString before writing it.
    ''' </summary>
    Public Property PHONESTARTTIME() As HourMinute
      Get
        Return _PHONESTARTTIME
      End Get
      Set(ByVal value As HourMinute)
        _PHONESTARTTIME = value
      End Set
    End Property

    Public Property PHONEENDTIME() As HourMinute
      Get
        Return _PHONEENDTIME
      End Get
      Set(ByVal value As HourMinute)
        _PHONEENDTIME = value
      End Set
    End Property

    ''' <summary>
    ''' The phone dates are Date? and share dateTimeValue with every other date field during
    ''' SetValues.
    ''' </summary>
    Public Property PHONESTARTDATE() As Date?
      Get
        Return _PHONESTARTDATE
      End Get
      Set(ByVal value As Date?)
        _PHONESTARTDATE = value
      End Set
    End Property

    Public Property PHONEENDDATE() As Date?
      Get
        Return _PHONEENDDATE
      End Get
      Set(ByVal value As Date?)
        _PHONEENDDATE = value
      End Set
    End Property

    Public Property PHONEPRIMARY() As Boolean?
      Get
        Return _PHONEPRIMARY
      End Get
      Set(ByVal value As Boolean?)
        _PHONEPRIMARY = value
      End Set
    End Property

    Public Property DONOTCALL() As Boolean?
      Get
        Return _DONOTCALL
      End Get
      Set(ByVal value As Boolean?)
        _DONOTCALL = value
      End Set
    End Property

    Public Property DONOTCALLREASONCODEID() As Guid?
      Get
        Return _DONOTCALLREASONCODEID
      End Get
      Set(ByVal value As Guid?)
        _DONOTCALLREASONCODEID = value
      End Set
    End Property

    Public Property PHONEISCONFIDENTIAL() As Boolean?
      Get
        Return _PHONEISCONFIDENTIAL
      End Get
      Set(ByVal value As Boolean?)
        _PHONEISCONFIDENTIAL = value
      End Set
    End Property

    Public Property PHONEINFOSOURCECODEID() As Guid?
      Get
        Return _PHONEINFOSOURCECODEID
      End Get
      Set(ByVal value As Guid?)
        _PHONEINFOSOURCECODEID = value
      End Set
    End Property

    Public Property PHONEINFOSOURCECOMMENTS() As String
      Get
        Return _PHONEINFOSOURCECOMMENTS
      End Get
      Set(ByVal value As String)
        _PHONEINFOSOURCECOMMENTS = value
      End Set
    End Property

    ''' <summary>
    ''' RELATIONEMAILADDRESSID opens the email group. Like the phone and address IDs, it is a Guid?
    ''' that is both loaded and saved.
    ''' </summary>
    Public Property RELATIONEMAILADDRESSID() As Guid?
      Get
        Return _RELATIONEMAILADDRESSID
      End Get
      Set(ByVal value As Guid?)
        _RELATIONEMAILADDRESSID = value
      End Set
    End Property

    Public Property ADDEMAILADDRESS() As Boolean?
      Get
        Return _ADDEMAILADDRESS
      End Get
      Set(ByVal value As Boolean?)
        _ADDEMAILADDRESS = value
      End Set
    End Property

    Public Property EDITEMAILADDRESS() As Boolean?
      Get
        Return _EDITEMAILADDRESS
      End Get
      Set(ByVal value As Boolean?)
        _EDITEMAILADDRESS = value
      End Set
    End Property

    Public Property EMAILADDRESSTYPECODEID() As Guid?
      Get
        Return _EMAILADDRESSTYPECODEID
      End Get
      Set(ByVal value As Guid?)
        _EMAILADDRESSTYPECODEID = value
      End Set
    End Property

    Public Property EMAILADDRESS() As String
      Get
        Return _EMAILADDRESS
      End Get
      Set(ByVal value As String)
        _EMAILADDRESS = value
      End Set
    End Property

    Public Property EMAILADDRESSPRIMARY() As Boolean?
      Get
        Return _EMAILADDRESSPRIMARY
      End Get
      Set(ByVal value As Boolean?)
        _EMAILADDRESSPRIMARY = value
      End Set
    End Property

    Public Property DONOTEMAIL() As Boolean?
      Get
        Return _DONOTEMAIL
      End Get
      Set(ByVal value As Boolean?)
        _DONOTEMAIL = value
      End Set
    End Property

    Public Property EMAILADDRESSINFOSOURCECODEID() As Guid?
      Get
        Return _EMAILADDRESSINFOSOURCECODEID
      End Get
      Set(ByVal value As Guid?)
        _EMAILADDRESSINFOSOURCECODEID = value
      End Set
    End Property

    Public Property EMAILADDRESSINFOSOURCECOMMENTS() As String
      Get
        Return _EMAILADDRESSINFOSOURCECOMMENTS
      End Get
      Set(ByVal value As String)
        _EMAILADDRESSINFOSOURCECOMMENTS = value
      End Set
    End Property

    ''' <summary>
    ''' RECIPROCALCONSTITUENTTYPE can be assigned, but the value goes nowhere on save.
    ''' </summary>
    Public Property RECIPROCALCONSTITUENTTYPE() As Integer?
      Get
        Return _RECIPROCALCONSTITUENTTYPE
      End Get
      Set(ByVal value As Integer?)
        _RECIPROCALCONSTITUENTTYPE = value
      End Set
    End Property

    ''' <summary>
    ''' Returns the SpecId of IndividualRecordToOrganizationRelationshipEditDataForm as the form
    ''' instance ID of this data.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
        Return IndividualRecordToOrganizationRelationshipEditDataForm.SpecId
      End Get
    End Property

    ''' <summary>
    ''' The result comes only from BuildDataFormItemForSave. Fields that SetValues loads but that
    ''' builder skips are not part of it.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ' This is the method to populate the object from DataFormItem.
    Friend Sub SetValues(ByVal dfi As DataFormItem)

      ' Copies into this object only the fields that dfi holds. A property whose field is missing,
      ' or cannot be read, keeps its current value. On an object that already holds data this
      ' merges rather than replaces. dfi must not be Nothing, because every read dereferences it.
      Dim objectValue As Object = Nothing
      ' fieldValue and objectValue serve every field that is read through the raw TryGetValue
      ' path: POSTCODE, the MonthDay, Int32?, FuzzyDate and HourMinute fields, and the two country
      ' lists.
      Dim fieldValue As DataFormFieldValue = Nothing
      ' dateTimeValue is a Date? with no initializer, so it starts as Nothing. It is never reset
      ' between reads.
      Dim dateTimeValue As Date?
      Dim guidValue As Guid = Nothing
      Dim stringValue As String = Nothing
      ' These list and loop variables are used only inside the two country-list branches. Each
      ' list is created fresh there, so one load never reuses another load's list.
      Dim lookupCountryArrayList As List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
      Dim lookupCountryDataFormItem As DataFormItem
      Dim lookupCountry As ZIPLOOKUPCOUNTRIES_DATAITEM
      Dim validationCountryArrayList As List(Of VALIDATIONCOUNTRIES_DATAITEM)
      Dim validationCountryDataFormItem As DataFormItem
      Dim validationCountry As VALIDATIONCOUNTRIES_DATAITEM

      ' guidValue already holds Guid.Empty here, since Nothing for a Guid is its default value, so
      ' the first read needs no reset.
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", guidValue) Then
        ' guidValue is a plain Guid, so assigning it gives the Guid? property a value in every
        ' case. Such a property stays Nothing only when the read returns False.
        Me.RELATIONSHIPCONSTITUENTID = guidValue
      End If

      ' guidValue is shared by every GUID field. It is reset to Guid.Empty before each read so
      ' that no earlier field's value is left in it. The property is assigned only when the read
      ' returns True.
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", guidValue) Then
        Me.RECIPROCALCONSTITUENTID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", guidValue) Then
        Me.RECIPROCALTYPECODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", guidValue) Then
        Me.RELATIONSHIPTYPECODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ORGPRIMARYADDRESSID", guidValue) Then
        Me.ORGPRIMARYADDRESSID = guidValue
      End If

      ' dateTimeValue is shared by all the date fields and is not reset between reads. Each date
      ' property is assigned only when its own read returns True.
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPSTARTDATE", dateTimeValue) Then
        ' Because dateTimeValue is Date?, whatever it holds after a True read is copied into the
        ' property as it is.
        Me.RELATIONSHIPSTARTDATE = dateTimeValue
      End If

      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPENDDATE", dateTimeValue) Then
        Me.RELATIONSHIPENDDATE = dateTimeValue
      End If

      ' The field is read into a plain Boolean, so a found field always sets the property to True
      ' or False. The Boolean? property stays Nothing only when the read fails.
      Dim booleanValue As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("ISCONTACT", booleanValue) Then
        Me.ISCONTACT = booleanValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", booleanValue) Then
        Me.ISPRIMARYCONTACT = booleanValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", guidValue) Then
        Me.CONTACTTYPECODEID = guidValue
      End If

      ' stringValue is reset to Nothing before each read so that no earlier field's text is left
      ' in it. It follows the same rule as guidValue.
      stringValue = Nothing
      ' The read goes through the shared stringValue, reset just above, so a False result cannot
      ' carry another field's text into POSITION.
      If dfi.TryGetValueForPropertyAssignment("POSITION", stringValue) Then
        Me.POSITION = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", stringValue) Then
        Me.CONSTITUENTNAME = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", stringValue) Then
        Me.RECIPROCALCONSTITUENTNAME = stringValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", booleanValue) Then
        Me.ISPRIMARYBUSINESS = booleanValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", booleanValue) Then
        Me.ISMATCHINGGIFTRELATIONSHIP = booleanValue
      End If


      guidValue = Guid.Empty
      ' RELATIONADDRESSID is the first of the address GUIDs. It follows the same reset-then-read
      ' pattern, so a field absent from the item leaves the property as it was.
      If dfi.TryGetValueForPropertyAssignment("RELATIONADDRESSID", guidValue) Then
        Me.RELATIONADDRESSID = guidValue
      End If

      booleanValue = False
      ' ADDADDRESS and EDITADDRESS are read separately, each after booleanValue is reset to False.
      If dfi.TryGetValueForPropertyAssignment("ADDADDRESS", booleanValue) Then
        Me.ADDADDRESS = booleanValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("EDITADDRESS", booleanValue) Then
        Me.EDITADDRESS = booleanValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", guidValue) Then
        Me.ADDRESSTYPECODEID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", stringValue) Then
        Me.ADDRESSBLOCK = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("CITY", stringValue) Then
        Me.CITY = stringValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("STATEID", guidValue) Then
        ' STATEID is read as a GUID, unlike POSTCODE just below it, which goes through the raw
        ' field value.
        Me.STATEID = guidValue
      End If

      ' objectValue and fieldValue are cleared before every raw read. The Nothing and DBNull
      ' checks that follow then see only this field's value, never one left over from an earlier
      ' block.
      objectValue = Nothing
      fieldValue = Nothing
      ' POSTCODE is read through the raw field value rather than TryGetValueForPropertyAssignment.
      ' Nothing and DBNull are both skipped and leave POSTCODE unchanged. Any other value goes
      ' through CType to String.
      If dfi.TryGetValue("POSTCODE", fieldValue) Then
        ' The fieldValue check guards against TryGetValue returning True while leaving the field
        ' value itself as Nothing. In that case the property is left untouched.
        If fieldValue IsNot Nothing Then
          objectValue = fieldValue.Value
          If (objectValue IsNot Nothing) AndAlso (objectValue IsNot System.DBNull.Value) Then
            If TypeOf objectValue Is String Then
              Me.POSTCODE = CType(objectValue, String)
            Else
              ' CType on a non-string object uses Visual Basic's conversion to String, so a boxed
              ' number becomes its digits. For example, 2000 becomes "2000". Both branches end in
              ' the same assignment.
              Me.POSTCODE = CType(objectValue, String)
            End If
          End If
        End If  
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
        Me.COUNTRYID = guidValue
      End If

      stringValue = Nothing
      ' CART, DPC and LOT are read one after another, each after stringValue is reset.
      If dfi.TryGetValueForPropertyAssignment("CART", stringValue) Then
        Me.CART = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("DPC", stringValue) Then
        Me.DPC = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("LOT", stringValue) Then
        Me.LOT = stringValue
      End If

      objectValue = Nothing
      fieldValue = Nothing
      ' The value may arrive as a storage string or as a MonthDay. A string is parsed with
      ' DataListStringValueToMonthDay and anything else is cast to MonthDay. Nothing or DBNull
      ' leaves STARTDATE unchanged.
      If dfi.TryGetValue("STARTDATE", fieldValue) Then
        If fieldValue IsNot Nothing Then
          objectValue = fieldValue.Value
          If (objectValue IsNot Nothing) AndAlso (objectValue IsNot System.DBNull.Value) Then
            If TypeOf objectValue Is String Then
              ' DataListStringValueToMonthDay turns the stored text form into a MonthDay. This is
              ' the form that BuildDataFormItemForSave produces with ToStorageString.
              Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(objectValue, String))
            Else
              ' CType from Object to MonthDay succeeds only when the value is already a MonthDay
              ' or convertible to one. Any other type raises InvalidCastException here, after the
              ' earlier fields have been set.
              Me.STARTDATE = CType(objectValue, MonthDay)
            End If
          End If
        End If  
      End If

      objectValue = Nothing
      fieldValue = Nothing
      ' The same rules as STARTDATE apply. A string is parsed, any other value is cast, and
      ' Nothing or DBNull leaves ENDDATE as it was.
      If dfi.TryGetValue("ENDDATE", fieldValue) Then
        If fieldValue IsNot Nothing Then
          objectValue = fieldValue.Value
          If (objectValue IsNot Nothing) AndAlso (objectValue IsNot System.DBNull.Value) Then
            If TypeOf objectValue Is String Then
              ' ENDDATE uses the same parser as STARTDATE, so both accept the storage text that
              ' the save builder writes.
              Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(objectValue, String))
            Else
              Me.ENDDATE = CType(objectValue, MonthDay)
            End If
          End If
        End If  
      End If

      booleanValue = False
      ' PRIMARY and DONOTMAIL come after the two MonthDay fields, matching the field order.
      If dfi.TryGetValueForPropertyAssignment("PRIMARY", booleanValue) Then
        Me.PRIMARY = booleanValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", booleanValue) Then
        Me.DONOTMAIL = booleanValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", stringValue) Then
        Me.SPOUSENAME = stringValue
      End If

      booleanValue = False
      ' SPOUSEHASMATCHINGADDRESSES is read even though the save builder does not write it. The
      ' value on this object comes only from the loaded item or from code.
      If dfi.TryGetValueForPropertyAssignment("SPOUSEHASMATCHINGADDRESSES", booleanValue) Then
        Me.SPOUSEHASMATCHINGADDRESSES = booleanValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", booleanValue) Then
        Me.UPDATEMATCHINGSPOUSEADDRESSES = booleanValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", booleanValue) Then
        Me.OMITFROMVALIDATION = booleanValue
      End If

      guidValue = Guid.Empty
      ' The five district and county code IDs are read in sequence. Each read resets guidValue
      ' first, so a failed read cannot leave a previous code ID in the property.
      If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", guidValue) Then
        Me.COUNTYCODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", guidValue) Then
        Me.CONGRESSIONALDISTRICTCODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", guidValue) Then
        Me.STATEHOUSEDISTRICTCODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", guidValue) Then
        Me.STATESENATEDISTRICTCODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", guidValue) Then
        Me.LOCALPRECINCTCODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", guidValue) Then
        Me.INFOSOURCECODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", guidValue) Then
        Me.REGIONCODEID = guidValue
      End If

      ' LASTVALIDATIONATTEMPTDATE reuses dateTimeValue, which at this point may still hold
      ' RELATIONSHIPENDDATE's value. The property is assigned only when this read returns True.
      If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dateTimeValue) Then
        Me.LASTVALIDATIONATTEMPTDATE = dateTimeValue
      End If

      stringValue = Nothing
      ' VALIDATIONMESSAGE is read after a stringValue reset, like the other text fields.
      If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", stringValue) Then
        Me.VALIDATIONMESSAGE = stringValue
      End If

      objectValue = Nothing
      fieldValue = Nothing
      ' The value may arrive as text or as a number. Text goes through DataListStringValueToInt
      ' and other values are cast to Int32?. Nothing and DBNull leave CERTIFICATIONDATA unchanged.
      If dfi.TryGetValue("CERTIFICATIONDATA", fieldValue) Then
        If fieldValue IsNot Nothing Then
          objectValue = fieldValue.Value
          If (objectValue IsNot Nothing) AndAlso (objectValue IsNot System.DBNull.Value) Then
            If TypeOf objectValue Is String Then
              ' DataListStringValueToInt parses the stored text. This path lets the value arrive
              ' as a string such as "3" and still end up as the Integer 3.
              Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
            Else
              ' A boxed Integer converts directly to Int32?. This is the path taken when the field
              ' already holds a number, as in the item produced on save.
              Me.CERTIFICATIONDATA = CType(objectValue, Int32?)
            End If
          End If
        End If  
      End If

      ' NCOALASTSUBMITDATE reuses dateTimeValue like the other date fields. It is assigned only
      ' when its own read returns True.
      If dfi.TryGetValueForPropertyAssignment("NCOALASTSUBMITDATE", dateTimeValue) Then
        Me.NCOALASTSUBMITDATE = dateTimeValue
      End If

      stringValue = Nothing
      ' The NCOA text fields are read one after another, each after stringValue is reset. None of
      ' them is written back on save.
      If dfi.TryGetValueForPropertyAssignment("NCOARETURN", stringValue) Then
        Me.NCOARETURN = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOAFOOTNOTE", stringValue) Then
        Me.NCOAFOOTNOTE = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOADPVFOOTNOTE", stringValue) Then
        Me.NCOADPVFOOTNOTE = stringValue
      End If

      objectValue = Nothing
      fieldValue = Nothing
      ' The value may arrive as a storage string, which is parsed with
      ' DataListStringValueToFuzzyDate, or as a FuzzyDate, which is cast. Nothing or DBNull leaves
      ' NCOAMOVEDATE unchanged.
      If dfi.TryGetValue("NCOAMOVEDATE", fieldValue) Then
        If fieldValue IsNot Nothing Then
          objectValue = fieldValue.Value
          If (objectValue IsNot Nothing) AndAlso (objectValue IsNot System.DBNull.Value) Then
            If TypeOf objectValue Is String Then
              ' DataListStringValueToFuzzyDate handles the text form. A value that is already a
              ' FuzzyDate goes through the cast below instead.
              Me.NCOAMOVEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objectValue, String))
            Else
              Me.NCOAMOVEDATE = CType(objectValue, FuzzyDate)
            End If
          End If
        End If  
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("NCOADMASUPPRESSION", booleanValue) Then
        ' NCOADMASUPPRESSION is read into the plain booleanValue, so a found field sets it to True
        ' or False.
        Me.NCOADMASUPPRESSION = booleanValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOAMAILGRADE", stringValue) Then
        Me.NCOAMAILGRADE = stringValue
      End If

      objectValue = Nothing
      fieldValue = Nothing
      ' The list arrives as a nested value whose Items member is read late-bound. If the value has
      ' no Items member, that call fails at run time. Each entry is turned into a
      ' ZIPLOOKUPCOUNTRIES_DATAITEM by that row's own SetValues. An empty collection gives a
      ' zero-length array. A missing field, Nothing, DBNull or an Items of Nothing leaves
      ' ZIPLOOKUPCOUNTRIES as it was, which is Nothing on a new object.
      If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", fieldValue) Then
        If fieldValue IsNot Nothing Then
          objectValue = fieldValue.Value
          If (objectValue IsNot Nothing) AndAlso (objectValue IsNot System.DBNull.Value) Then
            objectValue = objectValue.Items
            If objectValue IsNot Nothing Then
              ' The list is created only after Items is known not to be Nothing. An absent or
              ' Nothing Items value never produces an empty array and leaves the field as it was.
              lookupCountryArrayList = New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
              ' The For Each converts every element to DataFormItem. An element of another type
              ' raises InvalidCastException and stops the load part way, after the fields above
              ' have been set.
              For Each lookupCountryDataFormItem In CType(objectValue, IEnumerable)
                ' A new row object is made for each element, so rows never share state. A field
                ' missing from one element stays Nothing in that row only.
                lookupCountry = New ZIPLOOKUPCOUNTRIES_DATAITEM()
                lookupCountry.SetValues(lookupCountryDataFormItem)
                lookupCountryArrayList.Add(lookupCountry)
              Next
              ' ToArray keeps the enumeration order, so the array lists the countries in the order
              ' the loaded collection yielded them.
              objectValue = lookupCountryArrayList.ToArray()
              ' The field is set to a new array only after the whole list has been built, so a
              ' cast failure inside the loop leaves the previous array in place.
              Me.ZIPLOOKUPCOUNTRIES = CType(objectValue, ZIPLOOKUPCOUNTRIES_DATAITEM())
            End If
          End If           
        End If  
      End If

      objectValue = Nothing
      fieldValue = Nothing
      ' Same rules as ZIPLOOKUPCOUNTRIES. Each entry becomes a VALIDATIONCOUNTRIES_DATAITEM. An
      ' empty collection gives a zero-length array. A missing field, DBNull or an Items of Nothing
      ' leaves VALIDATIONCOUNTRIES unchanged.
      If dfi.TryGetValue("VALIDATIONCOUNTRIES", fieldValue) Then
        If fieldValue IsNot Nothing Then
          objectValue = fieldValue.Value
          If (objectValue IsNot Nothing) AndAlso (objectValue IsNot System.DBNull.Value) Then
            objectValue = objectValue.Items
            If objectValue IsNot Nothing Then
              validationCountryArrayList = New List(Of VALIDATIONCOUNTRIES_DATAITEM)
              ' As with ZIPLOOKUPCOUNTRIES, each element must convert to DataFormItem, or the load
              ' stops here with InvalidCastException.
              For Each validationCountryDataFormItem In CType(objectValue, IEnumerable)
                validationCountry = New VALIDATIONCOUNTRIES_DATAITEM()
                ' Each VALIDATIONCOUNTRIES_DATAITEM fills itself through its own SetValues. A
                ' BROWSABLE flag found in the element becomes True or False, and an absent one
                ' stays Nothing.
                validationCountry.SetValues(validationCountryDataFormItem)
                validationCountryArrayList.Add(validationCountry)
              Next
              objectValue = validationCountryArrayList.ToArray()
              ' The array replaces the earlier reference as a whole, matching what the
              ' ZIPLOOKUPCOUNTRIES branch does.
              Me.VALIDATIONCOUNTRIES = CType(objectValue, VALIDATIONCOUNTRIES_DATAITEM())
            End If
          End If           
        End If  
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("UPDATECONTACTS", booleanValue) Then
        ' UPDATECONTACTS and HASCONTACTS are both loaded here. Of the two, only UPDATECONTACTS is
        ' written on save.
        Me.UPDATECONTACTS = booleanValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("HASCONTACTS", booleanValue) Then
        Me.HASCONTACTS = booleanValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", guidValue) Then
        ' DONOTMAILREASONCODEID is read after a guidValue reset and is written on save.
        Me.DONOTMAILREASONCODEID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", stringValue) Then
        Me.INFOSOURCECOMMENTS = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("COMMENTS", stringValue) Then
        Me.COMMENTS = stringValue
      End If

      objectValue = Nothing
      fieldValue = Nothing
      ' The same conversion as CERTIFICATIONDATA applies: text through DataListStringValueToInt,
      ' other values cast to Int32?.
      If dfi.TryGetValue("CONSTITUENTTYPE", fieldValue) Then
        If fieldValue IsNot Nothing Then
          objectValue = fieldValue.Value
          If (objectValue IsNot Nothing) AndAlso (objectValue IsNot System.DBNull.Value) Then
            If TypeOf objectValue Is String Then
              ' CONSTITUENTTYPE accepts text as well as a number, and converts text the same way
              ' CERTIFICATIONDATA does.
              Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
            Else
              Me.CONSTITUENTTYPE = CType(objectValue, Int32?)
            End If
          End If
        End If  
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RELATIONPHONEID", guidValue) Then
        ' The phone group starts here. Its reads follow the field order, so RELATIONPHONEID comes
        ' first.
        Me.RELATIONPHONEID = guidValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("ADDPHONE", booleanValue) Then
        Me.ADDPHONE = booleanValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("EDITPHONE", booleanValue) Then
        Me.EDITPHONE = booleanValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue) Then
        Me.PHONETYPECODEID = guidValue
      End If

      stringValue = Nothing
      ' NUMBER is copied as text with no parsing. Any formatting in the loaded value is kept.
      If dfi.TryGetValueForPropertyAssignment("NUMBER", stringValue) Then
        Me.NUMBER = stringValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PHONECOUNTRYID", guidValue) Then
        Me.PHONECOUNTRYID = guidValue
      End If

      objectValue = Nothing
      fieldValue = Nothing
      ' The value may arrive as a storage string, which is parsed with
      ' DataListStringValueToHourMinute, or as an HourMinute, which is cast. Nothing or DBNull
      ' leaves PHONESTARTTIME unchanged.
      If dfi.TryGetValue("PHONESTARTTIME", fieldValue) Then
        If fieldValue IsNot Nothing Then
          objectValue = fieldValue.Value
          If (objectValue IsNot Nothing) AndAlso (objectValue IsNot System.DBNull.Value) Then
            If TypeOf objectValue Is String Then
              ' DataListStringValueToHourMinute parses the storage text that the save builder
              ' produces with ToStorageString, so a saved time can be loaded back.
              Me.PHONESTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(objectValue, String))
            Else
              Me.PHONESTARTTIME = CType(objectValue, HourMinute)
            End If
          End If
        End If  
      End If

      objectValue = Nothing
      fieldValue = Nothing
      ' The same rules as PHONESTARTTIME apply to the end time.
      If dfi.TryGetValue("PHONEENDTIME", fieldValue) Then
        If fieldValue IsNot Nothing Then
          objectValue = fieldValue.Value
          If (objectValue IsNot Nothing) AndAlso (objectValue IsNot System.DBNull.Value) Then
            If TypeOf objectValue Is String Then
              Me.PHONEENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(objectValue, String))
            Else
              Me.PHONEENDTIME = CType(objectValue, HourMinute)
            End If
          End If
        End If  
      End If

      ' PHONESTARTDATE and PHONEENDDATE use the shared dateTimeValue. Each is assigned only when
      ' its own read returns True.
      If dfi.TryGetValueForPropertyAssignment("PHONESTARTDATE", dateTimeValue) Then
        Me.PHONESTARTDATE = dateTimeValue
      End If

      If dfi.TryGetValueForPropertyAssignment("PHONEENDDATE", dateTimeValue) Then
        Me.PHONEENDDATE = dateTimeValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("PHONEPRIMARY", booleanValue) Then
        Me.PHONEPRIMARY = booleanValue
      End If

      booleanValue = False
      ' DONOTCALL and PHONEISCONFIDENTIAL are read into booleanValue after a reset, so each found
      ' field yields True or False.
      If dfi.TryGetValueForPropertyAssignment("DONOTCALL", booleanValue) Then
        Me.DONOTCALL = booleanValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("DONOTCALLREASONCODEID", guidValue) Then
        Me.DONOTCALLREASONCODEID = guidValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("PHONEISCONFIDENTIAL", booleanValue) Then
        Me.PHONEISCONFIDENTIAL = booleanValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECODEID", guidValue) Then
        Me.PHONEINFOSOURCECODEID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECOMMENTS", stringValue) Then
        Me.PHONEINFOSOURCECOMMENTS = stringValue
      End If

      guidValue = Guid.Empty
      ' The email group starts here, mirroring the phone group: an ID, the add and edit flags, a
      ' type code, the value itself, flags and info-source fields.
      If dfi.TryGetValueForPropertyAssignment("RELATIONEMAILADDRESSID", guidValue) Then
        Me.RELATIONEMAILADDRESSID = guidValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("ADDEMAILADDRESS", booleanValue) Then
        Me.ADDEMAILADDRESS = booleanValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("EDITEMAILADDRESS", booleanValue) Then
        Me.EDITEMAILADDRESS = booleanValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", guidValue) Then
        Me.EMAILADDRESSTYPECODEID = guidValue
      End If

      stringValue = Nothing
      ' EMAILADDRESS is copied as text with no format check.
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", stringValue) Then
        Me.EMAILADDRESS = stringValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSPRIMARY", booleanValue) Then
        Me.EMAILADDRESSPRIMARY = booleanValue
      End If

      booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", booleanValue) Then
        Me.DONOTEMAIL = booleanValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECODEID", guidValue) Then
        Me.EMAILADDRESSINFOSOURCECODEID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECOMMENTS", stringValue) Then
        Me.EMAILADDRESSINFOSOURCECOMMENTS = stringValue
      End If

      objectValue = Nothing
      fieldValue = Nothing
      ' The same conversion as CERTIFICATIONDATA applies. This value is loaded but not written
      ' back on save.
      If dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", fieldValue) Then
        If fieldValue IsNot Nothing Then
          objectValue = fieldValue.Value
          If (objectValue IsNot Nothing) AndAlso (objectValue IsNot System.DBNull.Value) Then
            If TypeOf objectValue Is String Then
              ' This is the last field read. Once this block finishes, every field the item holds
              ' has been applied.
              Me.RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
            Else
              Me.RECIPROCALCONSTITUENTTYPE = CType(objectValue, Int32?)
            End If
          End If
        End If  
      End If

    End Sub

    ''' <summary>
    ''' Builds the item sent on save. It writes only part of what SetValues loads.
    ''' RELATIONSHIPCONSTITUENTID, RECIPROCALCONSTITUENTID, ORGPRIMARYADDRESSID, CONSTITUENTNAME and
    ''' RECIPROCALCONSTITUENTNAME are never written here. Neither are SPOUSENAME,
    ''' SPOUSEHASMATCHINGADDRESSES, HASCONTACTS, CONSTITUENTTYPE, RECIPROCALCONSTITUENTTYPE, the
    ''' NCOA fields or the two country lists. Changing any of those on this object does not change
    ''' the saved item.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      ' A new DataFormItem is created on each call, so repeated calls return independent items.
      ' Nothing from the item that SetValues read is carried over except through the properties.
      Dim dfi As DataFormItem = New DataFormItem()
      ' objectProperty is reused for every field. Each assignment overwrites it before the
      ' matching SetValueIfNotNull call, so no value leaks from one key to the next.
      Dim objectProperty As Object = Nothing

      objectProperty = Me.RECIPROCALTYPECODEID
      ' Each value is boxed into objectProperty before the call. A Nullable with no value boxes to
      ' Nothing, so an unset property reaches SetValueIfNotNull as Nothing rather than as False,
      ' zero or Guid.Empty.
      dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", objectProperty)
      objectProperty = Me.RELATIONSHIPTYPECODEID
      dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", objectProperty)
      objectProperty = Me.RELATIONSHIPSTARTDATE
      dfi.SetValueIfNotNull("RELATIONSHIPSTARTDATE", objectProperty)
      objectProperty = Me.RELATIONSHIPENDDATE
      dfi.SetValueIfNotNull("RELATIONSHIPENDDATE", objectProperty)
      objectProperty = Me.ISCONTACT
      dfi.SetValueIfNotNull("ISCONTACT", objectProperty)
      objectProperty = Me.ISPRIMARYCONTACT
      dfi.SetValueIfNotNull("ISPRIMARYCONTACT", objectProperty)
      objectProperty = Me.CONTACTTYPECODEID
      dfi.SetValueIfNotNull("CONTACTTYPECODEID", objectProperty)
      ' POSITION is a reference type and needs no boxing. A Nothing string is handed over as
      ' Nothing, just like an unset Nullable.
      objectProperty = Me.POSITION
      dfi.SetValueIfNotNull("POSITION", objectProperty)
      objectProperty = Me.ISPRIMARYBUSINESS
      dfi.SetValueIfNotNull("ISPRIMARYBUSINESS", objectProperty)
      objectProperty = Me.ISMATCHINGGIFTRELATIONSHIP
      dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", objectProperty)
      objectProperty = Me.RELATIONADDRESSID
      dfi.SetValueIfNotNull("RELATIONADDRESSID", objectProperty)
      ' ADDADDRESS and EDITADDRESS are written independently. An unset flag is left out rather
      ' than sent as False.
      objectProperty = Me.ADDADDRESS
      dfi.SetValueIfNotNull("ADDADDRESS", objectProperty)
      objectProperty = Me.EDITADDRESS
      dfi.SetValueIfNotNull("EDITADDRESS", objectProperty)
      objectProperty = Me.ADDRESSTYPECODEID
      dfi.SetValueIfNotNull("ADDRESSTYPECODEID", objectProperty)
      objectProperty = Me.ADDRESSBLOCK
      dfi.SetValueIfNotNull("ADDRESSBLOCK", objectProperty)
      objectProperty = Me.CITY
      dfi.SetValueIfNotNull("CITY", objectProperty)
      objectProperty = Me.STATEID
      dfi.SetValueIfNotNull("STATEID", objectProperty)
      ' POSTCODE is written as the String it holds, even when it was loaded from a number and
      ' converted with CType.
      objectProperty = Me.POSTCODE
      dfi.SetValueIfNotNull("POSTCODE", objectProperty)
      objectProperty = Me.COUNTRYID
      dfi.SetValueIfNotNull("COUNTRYID", objectProperty)
      objectProperty = Me.CART
      dfi.SetValueIfNotNull("CART", objectProperty)
      objectProperty = Me.DPC
      dfi.SetValueIfNotNull("DPC", objectProperty)
      objectProperty = Me.LOT
      dfi.SetValueIfNotNull("LOT", objectProperty)
      ' STARTDATE and ENDDATE go out as their storage strings, not as MonthDay values. SetValues
      ' also accepts a string for these fields and parses it with DataListStringValueToMonthDay.
      objectProperty = Me.STARTDATE.ToStorageString()
      ' The key names passed here must match those read in SetValues. If they differ, a saved
      ' value no longer finds its way back on the next load.
      dfi.SetValueIfNotNull("STARTDATE", objectProperty)
      objectProperty = Me.ENDDATE.ToStorageString()
      dfi.SetValueIfNotNull("ENDDATE", objectProperty)
      objectProperty = Me.PRIMARY
      dfi.SetValueIfNotNull("PRIMARY", objectProperty)
      objectProperty = Me.DONOTMAIL
      dfi.SetValueIfNotNull("DONOTMAIL", objectProperty)
      ' UPDATEMATCHINGSPOUSEADDRESSES is the only spouse field written. It follows the address
      ' flags and precedes OMITFROMVALIDATION, matching the load order.
      objectProperty = Me.UPDATEMATCHINGSPOUSEADDRESSES
      dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", objectProperty)
      objectProperty = Me.OMITFROMVALIDATION
      dfi.SetValueIfNotNull("OMITFROMVALIDATION", objectProperty)
      objectProperty = Me.COUNTYCODEID
      dfi.SetValueIfNotNull("COUNTYCODEID", objectProperty)
      objectProperty = Me.CONGRESSIONALDISTRICTCODEID
      dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", objectProperty)
      objectProperty = Me.STATEHOUSEDISTRICTCODEID
      dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", objectProperty)
      objectProperty = Me.STATESENATEDISTRICTCODEID
      dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", objectProperty)
      objectProperty = Me.LOCALPRECINCTCODEID
      dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", objectProperty)
      objectProperty = Me.INFOSOURCECODEID
      dfi.SetValueIfNotNull("INFOSOURCECODEID", objectProperty)
      objectProperty = Me.REGIONCODEID
      dfi.SetValueIfNotNull("REGIONCODEID", objectProperty)
      objectProperty = Me.LASTVALIDATIONATTEMPTDATE
      dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", objectProperty)
      objectProperty = Me.VALIDATIONMESSAGE
      dfi.SetValueIfNotNull("VALIDATIONMESSAGE", objectProperty)
      ' CERTIFICATIONDATA boxes to an Integer, or to Nothing when unset. A reload of that value
      ' takes the Int32? cast path in SetValues.
      objectProperty = Me.CERTIFICATIONDATA
      dfi.SetValueIfNotNull("CERTIFICATIONDATA", objectProperty)
      objectProperty = Me.UPDATECONTACTS
      dfi.SetValueIfNotNull("UPDATECONTACTS", objectProperty)
      objectProperty = Me.DONOTMAILREASONCODEID
      dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", objectProperty)
      objectProperty = Me.INFOSOURCECOMMENTS
      dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", objectProperty)
      objectProperty = Me.COMMENTS
      dfi.SetValueIfNotNull("COMMENTS", objectProperty)
      ' The phone block begins with RELATIONPHONEID and writes all sixteen phone fields in load
      ' order.
      objectProperty = Me.RELATIONPHONEID
      dfi.SetValueIfNotNull("RELATIONPHONEID", objectProperty)
      objectProperty = Me.ADDPHONE
      dfi.SetValueIfNotNull("ADDPHONE", objectProperty)
      objectProperty = Me.EDITPHONE
      dfi.SetValueIfNotNull("EDITPHONE", objectProperty)
      objectProperty = Me.PHONETYPECODEID
      dfi.SetValueIfNotNull("PHONETYPECODEID", objectProperty)
      objectProperty = Me.NUMBER
      dfi.SetValueIfNotNull("NUMBER", objectProperty)
      objectProperty = Me.PHONECOUNTRYID
      dfi.SetValueIfNotNull("PHONECOUNTRYID", objectProperty)
      ' The phone times go out as their storage strings, not as HourMinute values. SetValues also
      ' accepts a string for these fields and parses it with DataListStringValueToHourMinute.
      objectProperty = Me.PHONESTARTTIME.ToStorageString()
      ' The storage string is written under the same key that SetValues reads, so the text form
      ' survives a save-and-load round trip.
      dfi.SetValueIfNotNull("PHONESTARTTIME", objectProperty)
      objectProperty = Me.PHONEENDTIME.ToStorageString()
      dfi.SetValueIfNotNull("PHONEENDTIME", objectProperty)
      objectProperty = Me.PHONESTARTDATE
      dfi.SetValueIfNotNull("PHONESTARTDATE", objectProperty)
      objectProperty = Me.PHONEENDDATE
      dfi.SetValueIfNotNull("PHONEENDDATE", objectProperty)
      objectProperty = Me.PHONEPRIMARY
      dfi.SetValueIfNotNull("PHONEPRIMARY", objectProperty)
      objectProperty = Me.DONOTCALL
      dfi.SetValueIfNotNull("DONOTCALL", objectProperty)
      objectProperty = Me.DONOTCALLREASONCODEID
      dfi.SetValueIfNotNull("DONOTCALLREASONCODEID", objectProperty)
      objectProperty = Me.PHONEISCONFIDENTIAL
      dfi.SetValueIfNotNull("PHONEISCONFIDENTIAL", objectProperty)
      objectProperty = Me.PHONEINFOSOURCECODEID
      dfi.SetValueIfNotNull("PHONEINFOSOURCECODEID", objectProperty)
      objectProperty = Me.PHONEINFOSOURCECOMMENTS
      dfi.SetValueIfNotNull("PHONEINFOSOURCECOMMENTS", objectProperty)
      ' The email block writes all nine email fields in load order, ending with the info-source
      ' comments.
      objectProperty = Me.RELATIONEMAILADDRESSID
      dfi.SetValueIfNotNull("RELATIONEMAILADDRESSID", objectProperty)
      objectProperty = Me.ADDEMAILADDRESS
      dfi.SetValueIfNotNull("ADDEMAILADDRESS", objectProperty)
      objectProperty = Me.EDITEMAILADDRESS
      dfi.SetValueIfNotNull("EDITEMAILADDRESS", objectProperty)
      objectProperty = Me.EMAILADDRESSTYPECODEID
      dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", objectProperty)
      objectProperty = Me.EMAILADDRESS
      dfi.SetValueIfNotNull("EMAILADDRESS", objectProperty)
      objectProperty = Me.EMAILADDRESSPRIMARY
      dfi.SetValueIfNotNull("EMAILADDRESSPRIMARY", objectProperty)
      objectProperty = Me.DONOTEMAIL
      dfi.SetValueIfNotNull("DONOTEMAIL", objectProperty)
      objectProperty = Me.EMAILADDRESSINFOSOURCECODEID
      dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECODEID", objectProperty)
      objectProperty = Me.EMAILADDRESSINFOSOURCECOMMENTS
      dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECOMMENTS", objectProperty)

      ' The returned item holds only the keys whose values were not Nothing when the calls above
      ' ran.
      Return dfi
    End Function

    ''' <summary>
    ''' Delegates to SetValues, so callers using the base class get the same merge rule: missing
    ''' fields leave properties as they were.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      ' Unlike the DataFormItem constructor, this override does not check for Nothing, so a
      ' Nothing item reaches SetValues and fails there.
      SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' One row of the ZIPLOOKUPCOUNTRIES list, holding a country ID and its name. The outer
    ''' BuildDataFormItemForSave does not call this row's save builder.
    ''' </summary>
    Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM

      ''' <summary>
      ''' A row is filled by its own SetValues, called once per element while the outer SetValues
      ''' loads the list.
      ''' </summary>
      Private _COUNTRYID As Guid?
      Private _COUNTRYNAME As String

      ''' <summary>
      ''' DebuggerNonUserCode makes the debugger treat this empty constructor as non-user code, so
      ''' stepping passes over it.
      ''' </summary>
      <System.Diagnostics.DebuggerNonUserCode()> _
      Public Sub New()
      End Sub

      ''' <summary>
      ''' COUNTRYID is a Guid?. A row whose element lacks the field keeps Nothing here.
      ''' </summary>
      Public Property COUNTRYID() As Guid?
        Get
          Return _COUNTRYID
        End Get
        Set(ByVal value As Guid?)
          _COUNTRYID = value
        End Set
      End Property

      Public Property COUNTRYNAME() As String
        Get
          Return _COUNTRYNAME
        End Get
        Set(ByVal value As String)
          _COUNTRYNAME = value
        End Set
      End Property

      ''' <summary>
      ''' Same rule as the outer SetValues: a field missing from dfi leaves its property unchanged,
      ''' and dfi must not be Nothing.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataFormItem)

        Dim objectValue As Object = Nothing
        Dim fieldValue As DataFormFieldValue = Nothing
        Dim dateTimeValue As Date?
        Dim guidValue As Guid = Nothing
        Dim stringValue As String = Nothing

        ' guidValue is reset to Guid.Empty before the read, following the outer class's pattern.
        ' The property is set only when the read returns True.
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
          Me.COUNTRYID = guidValue
        End If

        stringValue = Nothing
        ' COUNTRYNAME is read through stringValue, which was reset just above.
        If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", stringValue) Then
          Me.COUNTRYNAME = stringValue
        End If

      End Sub

      ''' <summary>
      ''' As in the outer save, an unset property boxes to Nothing before it reaches
      ''' SetValueIfNotNull.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        ' Each call builds a new item from the row's two properties. The outer class has no line
        ' that calls this method.
        Dim dfi As DataFormItem = New DataFormItem()
        Dim objectProperty As Object = Nothing

        objectProperty = Me.COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", objectProperty)
        objectProperty = Me.COUNTRYNAME
        dfi.SetValueIfNotNull("COUNTRYNAME", objectProperty)

        Return dfi
      End Function

    End Class

    ''' <summary>
    ''' One row of the VALIDATIONCOUNTRIES list, holding a country ID and a BROWSABLE flag. The
    ''' outer save does not include these rows.
    ''' </summary>
    Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM

      ''' <summary>
      ''' Like the ZIPLOOKUPCOUNTRIES row, this row holds a Guid? COUNTRYID, here paired with a
      ''' Boolean? BROWSABLE that stays Nothing until a load finds the field.
      ''' </summary>
      Private _COUNTRYID As Guid?
      Private _BROWSABLE As Boolean?

      ''' <summary>
      ''' DebuggerNonUserCode makes stepping pass over this empty constructor.
      ''' </summary>
      <System.Diagnostics.DebuggerNonUserCode()> _
      Public Sub New()
      End Sub

      Public Property COUNTRYID() As Guid?
        Get
          Return _COUNTRYID
        End Get
        Set(ByVal value As Guid?)
          _COUNTRYID = value
        End Set
      End Property

      ''' <summary>
      ''' BROWSABLE is Boolean?, so a row can tell a missing flag, Nothing, from an explicit False.
      ''' </summary>
      Public Property BROWSABLE() As Boolean?
        Get
          Return _BROWSABLE
        End Get
        Set(ByVal value As Boolean?)
          _BROWSABLE = value
        End Set
      End Property

      ''' <summary>
      ''' Same rule as the outer SetValues: only fields present in dfi are applied, and dfi must not
      ''' be Nothing.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataFormItem)

        Dim objectValue As Object = Nothing
        Dim fieldValue As DataFormFieldValue = Nothing
        Dim guidValue As Guid = Nothing
        Dim booleanValue As Boolean = False

        guidValue = Guid.Empty
        ' guidValue was just reset to Guid.Empty. The row's COUNTRYID is assigned only when this
        ' read returns True.
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
          Me.COUNTRYID = guidValue
        End If

        booleanValue = False
        ' BROWSABLE is read into a plain Boolean, so a found field always yields True or False.
        ' The property stays Nothing only when the read fails.
        If dfi.TryGetValueForPropertyAssignment("BROWSABLE", booleanValue) Then
          Me.BROWSABLE = booleanValue
        End If

      End Sub

      ''' <summary>
      ''' This builder writes COUNTRYID and BROWSABLE only when they are not Nothing. No line of the
      ''' outer save builder calls it.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As DataFormItem = New DataFormItem()
        Dim objectProperty As Object = Nothing

        objectProperty = Me.COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", objectProperty)
        ' An unset BROWSABLE boxes to Nothing and is left out, while an explicit False is written
        ' as False.
        objectProperty = Me.BROWSABLE
        dfi.SetValueIfNotNull("BROWSABLE", objectProperty)

        Return dfi
      End Function

    End Class


  End Class
End Namespace
