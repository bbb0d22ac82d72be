Namespace EditForms.Relationship
''' <summary>
''' Holds one edit form's field values between a load and a save. SetValues copies an item's fields
''' onto the properties, and BuildDataFormItemForSave copies a subset back into a new item. Both
''' match fields by string key, so a renamed key has to change in both. The class is sealed, and its
''' two nested row classes carry the country lists.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class OrganizationRecordToIndividualRelationshipEditDataFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData
    ''' <summary>
    ''' For building an item in code. No record ID is passed to the base, and every property starts
    ''' as Nothing.
    ''' </summary>
    Public Sub New()
        ' No item is given, so SetValues never runs and every backing field stays as declared
        ' until a caller sets it, while DataFormInstanceID still returns the form's SpecId.
        MyBase.New(Nothing)
    End Sub
    ''' <summary>
    ''' Used when loading from the service; the base receives the request's record ID. request must
    ''' not be Nothing, because RecordID is read without a check. A Nothing reply or a reply without
    ''' a DataFormItem leaves every property unset.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
        ' MyBase.New must be the first statement of a constructor, so the base already holds the
        ' record ID before SetValues fills any property.
        MyBase.New(request.RecordID)
        ' AndAlso stops at a Nothing reply, so reply.DataFormItem is never read from Nothing.
        ' Either Nothing case skips SetValues, which calls dfi without a check and would throw on
        ' its first lookup.
        If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub
    ''' <summary>
    ''' Fills from an item already in hand. The base is built through its parameterless constructor,
    ''' so no record ID is set. A Nothing item leaves every property unset.
    ''' </summary>
    Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' This guard is what lets a Nothing item give an empty object rather than a
        ' NullReferenceException from the first lookup inside SetValues.
        If Not dfi Is Nothing Then
            Me.SetValues(dfi)
        End If
    End Sub
    ''' <summary>
    ''' Fills from the item's XML text through the inherited SetValuesFromDataFormItem overload that
    ''' takes a string.
    ''' </summary>
    Sub New(dataFormItemXml As String)
        ' No Nothing check guards dataFormItemXml here, so how Nothing or malformed text is
        ' handled is left to the inherited overload.
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' For a nullable backing field, Nothing means no value was loaded or set, and such a field is
    ''' omitted on save.
    ''' </summary>
    Private _RELATIONSHIPCONSTITUENTID As System.Nullable(Of Guid)
    Private _RECIPROCALCONSTITUENTID As System.Nullable(Of Guid)
    Private _RECIPROCALTYPECODEID As System.Nullable(Of Guid)
    Private _RELATIONSHIPTYPECODEID As System.Nullable(Of Guid)
    Private _ORGPRIMARYADDRESSID As System.Nullable(Of Guid)
    Private _RELATIONSHIPSTARTDATE As System.Nullable(Of Date)
    Private _RELATIONSHIPENDDATE As System.Nullable(Of Date)
    Private _ISCONTACT As System.Nullable(Of Boolean)
    Private _ISPRIMARYCONTACT As System.Nullable(Of Boolean)
    Private _CONTACTTYPECODEID As System.Nullable(Of Guid)
    ''' <summary>
    ''' String fields use Nothing for unset in the same way the Nullable fields do, and
    ''' BuildDataFormItemForSave skips a Nothing string just as it skips a Nullable with no value.
    ''' </summary>
    Private _POSITION As String
    Private _CONSTITUENTNAME As String
    Private _RECIPROCALCONSTITUENTNAME As String
    Private _ISPRIMARYBUSINESS As System.Nullable(Of Boolean)
    Private _ISMATCHINGGIFTRELATIONSHIP As System.Nullable(Of Boolean)
    Private _RELATIONADDRESSID As System.Nullable(Of Guid)
    Private _ADDADDRESS As System.Nullable(Of Boolean)
    Private _EDITADDRESS As System.Nullable(Of Boolean)
    Private _ADDRESSTYPECODEID As System.Nullable(Of Guid)
    Private _ADDRESSBLOCK As String
    Private _CITY As String
    Private _STATEID As System.Nullable(Of Guid)
    Private _POSTCODE As String
    Private _COUNTRYID As System.Nullable(Of Guid)
    Private _CART As String
    Private _DPC As String
    Private _LOT As String
    ''' <summary>
    ''' STARTDATE and ENDDATE are MonthDay values, not Nullable ones. SetValues leaves them as
    ''' declared when their field is absent, and saving always passes them through ToStorageString
    ''' whatever they hold.
    ''' </summary>
    Private _STARTDATE As MonthDay
    Private _ENDDATE As MonthDay
    Private _PRIMARY As System.Nullable(Of Boolean)
    Private _DONOTMAIL As System.Nullable(Of Boolean)
    Private _SPOUSENAME As String
    Private _SPOUSEHASMATCHINGADDRESSES As System.Nullable(Of Boolean)
    Private _UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of Boolean)
    Private _OMITFROMVALIDATION As System.Nullable(Of Boolean)
    Private _COUNTYCODEID As System.Nullable(Of Guid)
    Private _CONGRESSIONALDISTRICTCODEID As System.Nullable(Of Guid)
    Private _STATEHOUSEDISTRICTCODEID As System.Nullable(Of Guid)
    Private _STATESENATEDISTRICTCODEID As System.Nullable(Of Guid)
    Private _LOCALPRECINCTCODEID As System.Nullable(Of Guid)
    Private _INFOSOURCECODEID As System.Nullable(Of Guid)
    Private _REGIONCODEID As System.Nullable(Of Guid)
    Private _LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)
    Private _VALIDATIONMESSAGE As String
    ''' <summary>
    ''' Of the three Nullable(Of Int32) fields, only CERTIFICATIONDATA is written back on save.
    ''' </summary>
    Private _CERTIFICATIONDATA As System.Nullable(Of Int32)
    Private _NCOALASTSUBMITDATE As System.Nullable(Of Date)
    Private _NCOARETURN As String
    Private _NCOAFOOTNOTE As String
    Private _NCOADPVFOOTNOTE As String
    ''' <summary>
    ''' NCOAMOVEDATE is the only FuzzyDate field. Unlike the MonthDay and HourMinute fields, it is
    ''' never turned back into a storage string, because it is not saved.
    ''' </summary>
    Private _NCOAMOVEDATE As FuzzyDate
    Private _NCOADMASUPPRESSION As System.Nullable(Of Boolean)
    Private _NCOAMAILGRADE As String
    ''' <summary>
    ''' These are plain public fields rather than properties. They stay Nothing until SetValues
    ''' finds the matching list, and BuildDataFormItemForSave does not write them.
    ''' </summary>
    Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
    Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
    Private _UPDATECONTACTS As System.Nullable(Of Boolean)
    Private _HASCONTACTS As System.Nullable(Of Boolean)
    Private _DONOTMAILREASONCODEID As System.Nullable(Of Guid)
    Private _INFOSOURCECOMMENTS As String
    Private _COMMENTS As String
    Private _CONSTITUENTTYPE As System.Nullable(Of Int32)
    Private _RELATIONPHONEID As System.Nullable(Of Guid)
    Private _ADDPHONE As System.Nullable(Of Boolean)
    Private _EDITPHONE As System.Nullable(Of Boolean)
    Private _PHONETYPECODEID As System.Nullable(Of Guid)
    Private _NUMBER As String
    Private _PHONECOUNTRYID As System.Nullable(Of Guid)
    ''' <summary>
    ''' Phone start and end times are HourMinute values, handled like STARTDATE: parsed from text on
    ''' load and saved as storage strings.
    ''' </summary>
    Private _PHONESTARTTIME As HourMinute
    Private _PHONEENDTIME As HourMinute
    Private _PHONESTARTDATE As System.Nullable(Of Date)
    Private _PHONEENDDATE As System.Nullable(Of Date)
    Private _PHONEPRIMARY As System.Nullable(Of Boolean)
    Private _DONOTCALL As System.Nullable(Of Boolean)
    Private _DONOTCALLREASONCODEID As System.Nullable(Of Guid)
    Private _PHONEISCONFIDENTIAL As System.Nullable(Of Boolean)
    Private _PHONEINFOSOURCECODEID As System.Nullable(Of Guid)
    Private _PHONEINFOSOURCECOMMENTS As String
    Private _RELATIONEMAILADDRESSID As System.Nullable(Of Guid)
    Private _ADDEMAILADDRESS As System.Nullable(Of Boolean)
    Private _EDITEMAILADDRESS As System.Nullable(Of Boolean)
    Private _EMAILADDRESSTYPECODEID As System.Nullable(Of Guid)
    Private _EMAILADDRESS As String
    Private _EMAILADDRESSPRIMARY As System.Nullable(Of Boolean)
    Private _DONOTEMAIL As System.Nullable(Of Boolean)
    Private _EMAILADDRESSINFOSOURCECODEID As System.Nullable(Of Guid)
    Private _EMAILADDRESSINFOSOURCECOMMENTS As String
    Private _RECIPROCALCONSTITUENTTYPE As System.Nullable(Of Int32)

    Public Property RELATIONSHIPCONSTITUENTID() As System.Nullable(Of Guid)
        Get
            Return _RELATIONSHIPCONSTITUENTID
        End Get
        Set(value As System.Nullable(Of Guid))
            _RELATIONSHIPCONSTITUENTID = Value
        End Set
    End Property

    Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of Guid)
        Get
            Return _RECIPROCALCONSTITUENTID
        End Get
        Set(value As System.Nullable(Of Guid))
            _RECIPROCALCONSTITUENTID = Value
        End Set
    End Property

    ''' <summary>
    ''' RECIPROCALTYPECODEID and RELATIONSHIPTYPECODEID are stored separately, and no code here
    ''' keeps the two consistent with each other.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID() As System.Nullable(Of Guid)
        Get
            Return _RECIPROCALTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _RECIPROCALTYPECODEID = Value
        End Set
    End Property

    Public Property RELATIONSHIPTYPECODEID() As System.Nullable(Of Guid)
        Get
            Return _RELATIONSHIPTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _RELATIONSHIPTYPECODEID = Value
        End Set
    End Property

    Public Property ORGPRIMARYADDRESSID() As System.Nullable(Of Guid)
        Get
            Return _ORGPRIMARYADDRESSID
        End Get
        Set(value As System.Nullable(Of Guid))
            _ORGPRIMARYADDRESSID = Value
        End Set
    End Property

    ''' <summary>
    ''' Neither date setter compares start with end, so a start later than the end is stored and
    ''' saved as given.
    ''' </summary>
    Public Property RELATIONSHIPSTARTDATE() As System.Nullable(Of Date)
        Get
            Return _RELATIONSHIPSTARTDATE
        End Get
        Set(value As System.Nullable(Of Date))
            _RELATIONSHIPSTARTDATE = Value
        End Set
    End Property

    Public Property RELATIONSHIPENDDATE() As System.Nullable(Of Date)
        Get
            Return _RELATIONSHIPENDDATE
        End Get
        Set(value As System.Nullable(Of Date))
            _RELATIONSHIPENDDATE = Value
        End Set
    End Property

    ''' <summary>
    ''' Has three states: Nothing when never read or set, otherwise True or False. False is still
    ''' written on save, because only Nothing is omitted.
    ''' </summary>
    Public Property ISCONTACT() As System.Nullable(Of Boolean)
        Get
            Return _ISCONTACT
        End Get
        Set(value As System.Nullable(Of Boolean))
            _ISCONTACT = Value
        End Set
    End Property

    ''' <summary>
    ''' No code here ties ISPRIMARYCONTACT to ISCONTACT. It can be True while ISCONTACT is False or
    ''' Nothing, and both are sent as set.
    ''' </summary>
    Public Property ISPRIMARYCONTACT() As System.Nullable(Of Boolean)
        Get
            Return _ISPRIMARYCONTACT
        End Get
        Set(value As System.Nullable(Of Boolean))
            _ISPRIMARYCONTACT = Value
        End Set
    End Property

    Public Property CONTACTTYPECODEID() As System.Nullable(Of Guid)
        Get
            Return _CONTACTTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _CONTACTTYPECODEID = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores any string, including Nothing, with no trimming or length check.
    ''' </summary>
    Public Property POSITION() As String
        Get
            Return _POSITION
        End Get
        Set(value As String)
            _POSITION = Value
        End Set
    End Property

    Public Property CONSTITUENTNAME() As String
        Get
            Return _CONSTITUENTNAME
        End Get
        Set(value As String)
            _CONSTITUENTNAME = Value
        End Set
    End Property

    Public Property RECIPROCALCONSTITUENTNAME() As String
        Get
            Return _RECIPROCALCONSTITUENTNAME
        End Get
        Set(value As String)
            _RECIPROCALCONSTITUENTNAME = Value
        End Set
    End Property

    Public Property ISPRIMARYBUSINESS() As System.Nullable(Of Boolean)
        Get
            Return _ISPRIMARYBUSINESS
        End Get
        Set(value As System.Nullable(Of Boolean))
            _ISPRIMARYBUSINESS = Value
        End Set
    End Property

    Public Property ISMATCHINGGIFTRELATIONSHIP() As System.Nullable(Of Boolean)
        Get
            Return _ISMATCHINGGIFTRELATIONSHIP
        End Get
        Set(value As System.Nullable(Of Boolean))
            _ISMATCHINGGIFTRELATIONSHIP = Value
        End Set
    End Property

    Public Property RELATIONADDRESSID() As System.Nullable(Of Guid)
        Get
            Return _RELATIONADDRESSID
        End Get
        Set(value As System.Nullable(Of Guid))
            _RELATIONADDRESSID = Value
        End Set
    End Property

    ''' <summary>
    ''' ADDADDRESS and EDITADDRESS are independent Booleans, and no code here stops both being True
    ''' at once.
    ''' </summary>
    Public Property ADDADDRESS() As System.Nullable(Of Boolean)
        Get
            Return _ADDADDRESS
        End Get
        Set(value As System.Nullable(Of Boolean))
            _ADDADDRESS = Value
        End Set
    End Property

    Public Property EDITADDRESS() As System.Nullable(Of Boolean)
        Get
            Return _EDITADDRESS
        End Get
        Set(value As System.Nullable(Of Boolean))
            _EDITADDRESS = Value
        End Set
    End Property

    Public Property ADDRESSTYPECODEID() As System.Nullable(Of Guid)
        Get
            Return _ADDRESSTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _ADDRESSTYPECODEID = Value
        End Set
    End Property

    Public Property ADDRESSBLOCK() As String
        Get
            Return _ADDRESSBLOCK
        End Get
        Set(value As String)
            _ADDRESSBLOCK = Value
        End Set
    End Property

    Public Property CITY() As String
        Get
            Return _CITY
        End Get
        Set(value As String)
            _CITY = Value
        End Set
    End Property

    Public Property STATEID() As System.Nullable(Of Guid)
        Get
            Return _STATEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _STATEID = Value
        End Set
    End Property

    Public Property POSTCODE() As String
        Get
            Return _POSTCODE
        End Get
        Set(value As String)
            _POSTCODE = Value
        End Set
    End Property

    ''' <summary>
    ''' This single Guid is separate from the COUNTRYID carried by each row of the two country
    ''' lists. Nothing here checks that it appears in either list.
    ''' </summary>
    Public Property COUNTRYID() As System.Nullable(Of Guid)
        Get
            Return _COUNTRYID
        End Get
        Set(value As System.Nullable(Of Guid))
            _COUNTRYID = Value
        End Set
    End Property

    Public Property CART() As String
        Get
            Return _CART
        End Get
        Set(value As String)
            _CART = Value
        End Set
    End Property

    Public Property DPC() As String
        Get
            Return _DPC
        End Get
        Set(value As String)
            _DPC = Value
        End Set
    End Property

    Public Property LOT() As String
        Get
            Return _LOT
        End Get
        Set(value As String)
            _LOT = Value
        End Set
    End Property

    Public Property STARTDATE() As MonthDay
        Get
            Return _STARTDATE
        End Get
        Set(value As MonthDay)
            _STARTDATE = Value
        End Set
    End Property

    Public Property ENDDATE() As MonthDay
        Get
            Return _ENDDATE
        End Get
        Set(value As MonthDay)
            _ENDDATE = Value
        End Set
    End Property

    ''' <summary>
    ''' There are three primary flags, one each for the address, phone and email blocks. Each is
    ''' loaded and saved under its own key, and none changes the others.
    ''' </summary>
    Public Property [PRIMARY]() As System.Nullable(Of Boolean)
        Get
            Return _PRIMARY
        End Get
        Set(value As System.Nullable(Of Boolean))
            _PRIMARY = Value
        End Set
    End Property

    ''' <summary>
    ''' DONOTMAIL and DONOTMAILREASONCODEID are set independently, so a reason can be saved while
    ''' DONOTMAIL is False or Nothing.
    ''' </summary>
    Public Property DONOTMAIL() As System.Nullable(Of Boolean)
        Get
            Return _DONOTMAIL
        End Get
        Set(value As System.Nullable(Of Boolean))
            _DONOTMAIL = Value
        End Set
    End Property

    Public Property SPOUSENAME() As String
        Get
            Return _SPOUSENAME
        End Get
        Set(value As String)
            _SPOUSENAME = Value
        End Set
    End Property

    Public Property SPOUSEHASMATCHINGADDRESSES() As System.Nullable(Of Boolean)
        Get
            Return _SPOUSEHASMATCHINGADDRESSES
        End Get
        Set(value As System.Nullable(Of Boolean))
            _SPOUSEHASMATCHINGADDRESSES = Value
        End Set
    End Property

    Public Property UPDATEMATCHINGSPOUSEADDRESSES() As System.Nullable(Of Boolean)
        Get
            Return _UPDATEMATCHINGSPOUSEADDRESSES
        End Get
        Set(value As System.Nullable(Of Boolean))
            _UPDATEMATCHINGSPOUSEADDRESSES = Value
        End Set
    End Property

    Public Property OMITFROMVALIDATION() As System.Nullable(Of Boolean)
        Get
            Return _OMITFROMVALIDATION
        End Get
        Set(value As System.Nullable(Of Boolean))
            _OMITFROMVALIDATION = Value
        End Set
    End Property

    Public Property COUNTYCODEID() As System.Nullable(Of Guid)
        Get
            Return _COUNTYCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _COUNTYCODEID = Value
        End Set
    End Property

    Public Property CONGRESSIONALDISTRICTCODEID() As System.Nullable(Of Guid)
        Get
            Return _CONGRESSIONALDISTRICTCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _CONGRESSIONALDISTRICTCODEID = Value
        End Set
    End Property

    Public Property STATEHOUSEDISTRICTCODEID() As System.Nullable(Of Guid)
        Get
            Return _STATEHOUSEDISTRICTCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _STATEHOUSEDISTRICTCODEID = Value
        End Set
    End Property

    Public Property STATESENATEDISTRICTCODEID() As System.Nullable(Of Guid)
        Get
            Return _STATESENATEDISTRICTCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _STATESENATEDISTRICTCODEID = Value
        End Set
    End Property

    Public Property LOCALPRECINCTCODEID() As System.Nullable(Of Guid)
        Get
            Return _LOCALPRECINCTCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _LOCALPRECINCTCODEID = Value
        End Set
    End Property

    Public Property INFOSOURCECODEID() As System.Nullable(Of Guid)
        Get
            Return _INFOSOURCECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _INFOSOURCECODEID = Value
        End Set
    End Property

    Public Property REGIONCODEID() As System.Nullable(Of Guid)
        Get
            Return _REGIONCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _REGIONCODEID = Value
        End Set
    End Property

    Public Property LASTVALIDATIONATTEMPTDATE() As System.Nullable(Of Date)
        Get
            Return _LASTVALIDATIONATTEMPTDATE
        End Get
        Set(value As System.Nullable(Of Date))
            _LASTVALIDATIONATTEMPTDATE = Value
        End Set
    End Property

    Public Property VALIDATIONMESSAGE() As String
        Get
            Return _VALIDATIONMESSAGE
        End Get
        Set(value As String)
            _VALIDATIONMESSAGE = Value
        End Set
    End Property

    Public Property CERTIFICATIONDATA() As System.Nullable(Of Int32)
        Get
            Return _CERTIFICATIONDATA
        End Get
        Set(value As System.Nullable(Of Int32))
            _CERTIFICATIONDATA = Value
        End Set
    End Property

    Public Property NCOALASTSUBMITDATE() As System.Nullable(Of Date)
        Get
            Return _NCOALASTSUBMITDATE
        End Get
        Set(value As System.Nullable(Of Date))
            _NCOALASTSUBMITDATE = Value
        End Set
    End Property

    Public Property NCOARETURN() As String
        Get
            Return _NCOARETURN
        End Get
        Set(value As String)
            _NCOARETURN = Value
        End Set
    End Property

    Public Property NCOAFOOTNOTE() As String
        Get
            Return _NCOAFOOTNOTE
        End Get
        Set(value As String)
            _NCOAFOOTNOTE = Value
        End Set
    End Property

    Public Property NCOADPVFOOTNOTE() As String
        Get
            Return _NCOADPVFOOTNOTE
        End Get
        Set(value As String)
            _NCOADPVFOOTNOTE = Value
        End Set
    End Property

    Public Property NCOAMOVEDATE() As FuzzyDate
        Get
            Return _NCOAMOVEDATE
        End Get
        Set(value As FuzzyDate)
            _NCOAMOVEDATE = Value
        End Set
    End Property

    Public Property NCOADMASUPPRESSION() As System.Nullable(Of Boolean)
        Get
            Return _NCOADMASUPPRESSION
        End Get
        Set(value As System.Nullable(Of Boolean))
            _NCOADMASUPPRESSION = Value
        End Set
    End Property

    Public Property NCOAMAILGRADE() As String
        Get
            Return _NCOAMAILGRADE
        End Get
        Set(value As String)
            _NCOAMAILGRADE = Value
        End Set
    End Property

    Public Property UPDATECONTACTS() As System.Nullable(Of Boolean)
        Get
            Return _UPDATECONTACTS
        End Get
        Set(value As System.Nullable(Of Boolean))
            _UPDATECONTACTS = Value
        End Set
    End Property

    Public Property HASCONTACTS() As System.Nullable(Of Boolean)
        Get
            Return _HASCONTACTS
        End Get
        Set(value As System.Nullable(Of Boolean))
            _HASCONTACTS = Value
        End Set
    End Property

    Public Property DONOTMAILREASONCODEID() As System.Nullable(Of Guid)
        Get
            Return _DONOTMAILREASONCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _DONOTMAILREASONCODEID = Value
        End Set
    End Property

    Public Property INFOSOURCECOMMENTS() As String
        Get
            Return _INFOSOURCECOMMENTS
        End Get
        Set(value As String)
            _INFOSOURCECOMMENTS = Value
        End Set
    End Property

    Public Property COMMENTS() As String
        Get
            Return _COMMENTS
        End Get
        Set(value As String)
            _COMMENTS = Value
        End Set
    End Property

    Public Property CONSTITUENTTYPE() As System.Nullable(Of Int32)
        Get
            Return _CONSTITUENTTYPE
        End Get
        Set(value As System.Nullable(Of Int32))
            _CONSTITUENTTYPE = Value
        End Set
    End Property

    Public Property RELATIONPHONEID() As System.Nullable(Of Guid)
        Get
            Return _RELATIONPHONEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _RELATIONPHONEID = Value
        End Set
    End Property

    ''' <summary>
    ''' ADDPHONE and EDITPHONE, like the address and email flag pairs, are stored and sent as given,
    ''' with no cross-check between them.
    ''' </summary>
    Public Property ADDPHONE() As System.Nullable(Of Boolean)
        Get
            Return _ADDPHONE
        End Get
        Set(value As System.Nullable(Of Boolean))
            _ADDPHONE = Value
        End Set
    End Property

    Public Property EDITPHONE() As System.Nullable(Of Boolean)
        Get
            Return _EDITPHONE
        End Get
        Set(value As System.Nullable(Of Boolean))
            _EDITPHONE = Value
        End Set
    End Property

    Public Property PHONETYPECODEID() As System.Nullable(Of Guid)
        Get
            Return _PHONETYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PHONETYPECODEID = Value
        End Set
    End Property

    Public Property NUMBER() As String
        Get
            Return _NUMBER
        End Get
        Set(value As String)
            _NUMBER = Value
        End Set
    End Property

    ''' <summary>
    ''' PHONECOUNTRYID is independent of the address COUNTRYID. Each is loaded and saved under its
    ''' own key.
    ''' </summary>
    Public Property PHONECOUNTRYID() As System.Nullable(Of Guid)
        Get
            Return _PHONECOUNTRYID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PHONECOUNTRYID = Value
        End Set
    End Property

    ''' <summary>
    ''' No check ties PHONESTARTTIME to PHONEENDTIME, so any pair is stored and saved.
    ''' </summary>
    Public Property PHONESTARTTIME() As HourMinute
        Get
            Return _PHONESTARTTIME
        End Get
        Set(value As HourMinute)
            _PHONESTARTTIME = Value
        End Set
    End Property

    Public Property PHONEENDTIME() As HourMinute
        Get
            Return _PHONEENDTIME
        End Get
        Set(value As HourMinute)
            _PHONEENDTIME = Value
        End Set
    End Property

    ''' <summary>
    ''' As with the relationship dates, no check keeps PHONESTARTDATE before PHONEENDDATE.
    ''' </summary>
    Public Property PHONESTARTDATE() As System.Nullable(Of Date)
        Get
            Return _PHONESTARTDATE
        End Get
        Set(value As System.Nullable(Of Date))
            _PHONESTARTDATE = Value
        End Set
    End Property

    Public Property PHONEENDDATE() As System.Nullable(Of Date)
        Get
            Return _PHONEENDDATE
        End Get
        Set(value As System.Nullable(Of Date))
            _PHONEENDDATE = Value
        End Set
    End Property

    Public Property PHONEPRIMARY() As System.Nullable(Of Boolean)
        Get
            Return _PHONEPRIMARY
        End Get
        Set(value As System.Nullable(Of Boolean))
            _PHONEPRIMARY = Value
        End Set
    End Property

    ''' <summary>
    ''' DONOTCALL and DONOTCALLREASONCODEID are set independently, so a reason can be saved while
    ''' DONOTCALL is False or Nothing.
    ''' </summary>
    Public Property DONOTCALL() As System.Nullable(Of Boolean)
        Get
            Return _DONOTCALL
        End Get
        Set(value As System.Nullable(Of Boolean))
            _DONOTCALL = Value
        End Set
    End Property

    Public Property DONOTCALLREASONCODEID() As System.Nullable(Of Guid)
        Get
            Return _DONOTCALLREASONCODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _DONOTCALLREASONCODEID = Value
        End Set
    End Property

    Public Property PHONEISCONFIDENTIAL() As System.Nullable(Of Boolean)
        Get
            Return _PHONEISCONFIDENTIAL
        End Get
        Set(value As System.Nullable(Of Boolean))
            _PHONEISCONFIDENTIAL = Value
        End Set
    End Property

    Public Property PHONEINFOSOURCECODEID() As System.Nullable(Of Guid)
        Get
            Return _PHONEINFOSOURCECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _PHONEINFOSOURCECODEID = Value
        End Set
    End Property

    Public Property PHONEINFOSOURCECOMMENTS() As String
        Get
            Return _PHONEINFOSOURCECOMMENTS
        End Get
        Set(value As String)
            _PHONEINFOSOURCECOMMENTS = Value
        End Set
    End Property

    Public Property RELATIONEMAILADDRESSID() As System.Nullable(Of Guid)
        Get
            Return _RELATIONEMAILADDRESSID
        End Get
        Set(value As System.Nullable(Of Guid))
            _RELATIONEMAILADDRESSID = Value
        End Set
    End Property

    Public Property ADDEMAILADDRESS() As System.Nullable(Of Boolean)
        Get
            Return _ADDEMAILADDRESS
        End Get
        Set(value As System.Nullable(Of Boolean))
            _ADDEMAILADDRESS = Value
        End Set
    End Property

    Public Property EDITEMAILADDRESS() As System.Nullable(Of Boolean)
        Get
            Return _EDITEMAILADDRESS
        End Get
        Set(value As System.Nullable(Of Boolean))
            _EDITEMAILADDRESS = Value
        End Set
    End Property

    Public Property EMAILADDRESSTYPECODEID() As System.Nullable(Of Guid)
        Get
            Return _EMAILADDRESSTYPECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _EMAILADDRESSTYPECODEID = Value
        End Set
    End Property

    Public Property EMAILADDRESS() As String
        Get
            Return _EMAILADDRESS
        End Get
        Set(value As String)
            _EMAILADDRESS = Value
        End Set
    End Property

    Public Property EMAILADDRESSPRIMARY() As System.Nullable(Of Boolean)
        Get
            Return _EMAILADDRESSPRIMARY
        End Get
        Set(value As System.Nullable(Of Boolean))
            _EMAILADDRESSPRIMARY = Value
        End Set
    End Property

    Public Property DONOTEMAIL() As System.Nullable(Of Boolean)
        Get
            Return _DONOTEMAIL
        End Get
        Set(value As System.Nullable(Of Boolean))
            _DONOTEMAIL = Value
        End Set
    End Property

    Public Property EMAILADDRESSINFOSOURCECODEID() As System.Nullable(Of Guid)
        Get
            Return _EMAILADDRESSINFOSOURCECODEID
        End Get
        Set(value As System.Nullable(Of Guid))
            _EMAILADDRESSINFOSOURCECODEID = Value
        End Set
    End Property

    Public Property EMAILADDRESSINFOSOURCECOMMENTS() As String
        Get
            Return _EMAILADDRESSINFOSOURCECOMMENTS
        End Get
        Set(value As String)
            _EMAILADDRESSINFOSOURCECOMMENTS = Value
        End Set
    End Property

    Public Property RECIPROCALCONSTITUENTTYPE() As System.Nullable(Of Int32)
        Get
            Return _RECIPROCALCONSTITUENTTYPE
        End Get
        Set(value As System.Nullable(Of Int32))
            _RECIPROCALCONSTITUENTTYPE = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the form's SpecId, so this data always identifies itself as that edit form,
    ''' whichever constructor built it.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
            Return OrganizationRecordToIndividualRelationshipEditDataForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Saving goes only through BuildDataFormItemForSave, so the fields written there are the only
    ''' ones sent.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' Each call returns a new item, because BuildDataFormItemForSave creates a fresh
        ' DataFormItem every time.
        Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Copies values from a loaded form item onto the properties. A property is assigned only when
    ''' its lookup succeeds. When a lookup fails, the property keeps whatever it held before, so
    ''' running this on an already filled object merges rather than replaces. The key strings must
    ''' match the form's field IDs exactly and agree with the keys used in BuildDataFormItemForSave.
    ''' </summary>
    Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' The scratch locals serve every lookup by type: gv for Guids, bv for Booleans, dtv for
        ' dates, sv for strings, and dffv with val for fields read as raw values.
        Dim val As Object = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        ' Assigning Nothing to a Guid gives Guid.Empty, and assigning it to a Boolean gives False.
        ' These are the same values the later resets use.
        Dim gv As System.Guid = Nothing
        Dim bv As System.Boolean = Nothing
        Dim dtv As System.Nullable(Of Date) = Nothing
        Dim sv As String = Nothing
        ' gv relies on its declared default only for this first read. After a successful read the
        ' property holds a Guid and is never Nothing.
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", gv) Then
            Me.RELATIONSHIPCONSTITUENTID = gv
        End If
        ' Each read below first resets its shared scratch variable. That way every lookup starts
        ' from the same default, whatever field was read before it.
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", gv) Then
            Me.RECIPROCALCONSTITUENTID = gv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", gv) Then
            Me.RECIPROCALTYPECODEID = gv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", gv) Then
            Me.RELATIONSHIPTYPECODEID = gv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ORGPRIMARYADDRESSID", gv) Then
            Me.ORGPRIMARYADDRESSID = gv
        End If
        ' dtv is itself nullable, so even a successful read can assign Nothing to the date.
        dtv = Nothing
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPSTARTDATE", dtv) Then
            Me.RELATIONSHIPSTARTDATE = dtv
        End If
        dtv = Nothing
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPENDDATE", dtv) Then
            Me.RELATIONSHIPENDDATE = dtv
        End If
        ' bv is a plain Boolean. After a successful read the property is True or False, never
        ' Nothing, so Nothing on a Boolean property means that field was never read.
        bv = False
        If dfi.TryGetValueForPropertyAssignment("ISCONTACT", bv) Then
            Me.ISCONTACT = bv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", bv) Then
            Me.ISPRIMARYCONTACT = bv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", gv) Then
            Me.CONTACTTYPECODEID = gv
        End If
        ' sv can be Nothing after a successful read, so a string property may be assigned Nothing
        ' here.
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("POSITION", sv) Then
            Me.POSITION = sv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", sv) Then
            Me.CONSTITUENTNAME = sv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", sv) Then
            Me.RECIPROCALCONSTITUENTNAME = sv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", bv) Then
            Me.ISPRIMARYBUSINESS = bv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", bv) Then
            Me.ISMATCHINGGIFTRELATIONSHIP = bv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RELATIONADDRESSID", gv) Then
            Me.RELATIONADDRESSID = gv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("ADDADDRESS", bv) Then
            Me.ADDADDRESS = bv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("EDITADDRESS", bv) Then
            Me.EDITADDRESS = bv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", gv) Then
            Me.ADDRESSTYPECODEID = gv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", sv) Then
            Me.ADDRESSBLOCK = sv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("CITY", sv) Then
            Me.CITY = sv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("STATEID", gv) Then
            Me.STATEID = gv
        End If
        ' val and dffv are cleared before each raw read, so no raw read starts with the previous
        ' field's value.
        val = Nothing
        dffv = Nothing
        ' POSTCODE is read from the raw field value rather than through
        ' TryGetValueForPropertyAssignment. Both Nothing and DBNull are skipped, so a null
        ' postcode leaves the property unchanged. Any other value is converted to String with
        ' CType.
        If dfi.TryGetValue("POSTCODE", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                    If TypeOf (val) Is String Then
                        Me.POSTCODE = CType(val, System.String)
                    Else
                        ' For a value that is not a String, CType uses VB's runtime conversion to
                        ' String, so a boxed number is stored as its text.
                        Me.POSTCODE = CType(val, System.String)
                    End If
                End If
            End If
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", gv) Then
            Me.COUNTRYID = gv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("CART", sv) Then
            Me.CART = sv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("DPC", sv) Then
            Me.DPC = sv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("LOT", sv) Then
            Me.LOT = sv
        End If
        val = Nothing
        dffv = Nothing
        ' A month-day value may arrive in two forms. As a storage string it is parsed by
        ' DataListUtility; otherwise it is expected to be a MonthDay already. Nothing and DBNull
        ' leave STARTDATE unchanged. ENDDATE, NCOAMOVEDATE and both phone times follow the same
        ' pattern with their own parsers.
        If dfi.TryGetValue("STARTDATE", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                    If TypeOf (val) Is String Then
                        Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(val, System.String))
                    Else
                        ' A boxed value of any type other than String or MonthDay throws
                        ' InvalidCastException here.
                        Me.STARTDATE = CType(val, MonthDay)
                    End If
                End If
            End If
        End If

        val = Nothing
        dffv = Nothing
        If dfi.TryGetValue("ENDDATE", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                    If TypeOf (val) Is String Then
                        Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(val, System.String))
                    Else
                        ' As with STARTDATE, a boxed value that is neither a String nor a MonthDay
                        ' throws InvalidCastException here, after every earlier property in this
                        ' method has already been set.
                        Me.ENDDATE = CType(val, MonthDay)
                    End If
                End If
            End If
        End If

        ' The field key is PRIMARY without brackets. The brackets belong only to the property name
        ' in code.
        bv = False
        If dfi.TryGetValueForPropertyAssignment("PRIMARY", bv) Then
            Me.[PRIMARY] = bv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", bv) Then
            Me.DONOTMAIL = bv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", sv) Then
            Me.SPOUSENAME = sv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("SPOUSEHASMATCHINGADDRESSES", bv) Then
            Me.SPOUSEHASMATCHINGADDRESSES = bv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", bv) Then
            Me.UPDATEMATCHINGSPOUSEADDRESSES = bv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", bv) Then
            Me.OMITFROMVALIDATION = bv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", gv) Then
            Me.COUNTYCODEID = gv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", gv) Then
            Me.CONGRESSIONALDISTRICTCODEID = gv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", gv) Then
            Me.STATEHOUSEDISTRICTCODEID = gv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", gv) Then
            Me.STATESENATEDISTRICTCODEID = gv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", gv) Then
            Me.LOCALPRECINCTCODEID = gv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", gv) Then
            Me.INFOSOURCECODEID = gv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", gv) Then
            Me.REGIONCODEID = gv
        End If
        dtv = Nothing
        If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dtv) Then
            Me.LASTVALIDATIONATTEMPTDATE = dtv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", sv) Then
            Me.VALIDATIONMESSAGE = sv
        End If
        val = Nothing
        dffv = Nothing
        If dfi.TryGetValue("CERTIFICATIONDATA", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                    If TypeOf (val) Is String Then
                        ' An integer sent as text is parsed with DataListStringValueToInt; any
                        ' other value is converted to Nullable(Of Int32). CONSTITUENTTYPE and
                        ' RECIPROCALCONSTITUENTTYPE are read the same way.
                        Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(val, System.String))
                    Else
                        ' A boxed Int32 such as 5 unboxes to a Nullable holding 5.
                        Me.CERTIFICATIONDATA = CType(val, System.Nullable(Of Int32))
                    End If
                End If
            End If
        End If

        dtv = Nothing
        If dfi.TryGetValueForPropertyAssignment("NCOALASTSUBMITDATE", dtv) Then
            Me.NCOALASTSUBMITDATE = dtv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("NCOARETURN", sv) Then
            Me.NCOARETURN = sv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("NCOAFOOTNOTE", sv) Then
            Me.NCOAFOOTNOTE = sv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("NCOADPVFOOTNOTE", sv) Then
            Me.NCOADPVFOOTNOTE = sv
        End If
        val = Nothing
        dffv = Nothing
        If dfi.TryGetValue("NCOAMOVEDATE", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                    If TypeOf (val) Is String Then
                        ' Text goes through DataListStringValueToFuzzyDate. Because NCOAMOVEDATE
                        ' is never written back, no storage-string form of it is produced anywhere
                        ' in this class.
                        Me.NCOAMOVEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, System.String))
                    Else
                        ' A boxed value that is neither a String nor a FuzzyDate throws
                        ' InvalidCastException here.
                        Me.NCOAMOVEDATE = CType(val, FuzzyDate)
                    End If
                End If
            End If
        End If

        bv = False
        If dfi.TryGetValueForPropertyAssignment("NCOADMASUPPRESSION", bv) Then
            Me.NCOADMASUPPRESSION = bv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("NCOAMAILGRADE", sv) Then
            Me.NCOAMAILGRADE = sv
        End If
        val = Nothing
        dffv = Nothing
        ' The lookup countries list is replaced only when the key, its value and Items are all
        ' present. Otherwise ZIPLOOKUPCOUNTRIES keeps its previous array.
        If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                    ' Items is read late-bound on an Object. This compiles only with Option Strict
                    ' off, and it fails at run time rather than compile time if the value has no
                    ' Items member.
                    val = val.Items
                    If val IsNot Nothing Then
                        Dim collData = New System.Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)()
                        ' Every element must be a DataFormItem. Any other element type throws
                        ' InvalidCastException out of SetValues, and the properties already read
                        ' before this list keep their new values.
                        For Each itemDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(val, System.Collections.IEnumerable)
                            ' Each element gets a fresh row. A key absent from one element leaves
                            ' that row's property Nothing rather than copying the value from the
                            ' row before it.
                            Dim li_ZIPLOOKUPCOUNTRIES As New ZIPLOOKUPCOUNTRIES_DATAITEM()
                            ' The row's SetValues reads only COUNTRYID and COUNTRYNAME, and any
                            ' other keys in the element are ignored.
                            li_ZIPLOOKUPCOUNTRIES.SetValues(itemDfi)
                            ' Rows keep the order of Items. An Items collection of three elements
                            ' gives a three-element array in the same order.
                            collData.Add(li_ZIPLOOKUPCOUNTRIES)
                        Next
                        ' An empty Items collection yields an empty array, not Nothing. The field
                        ' keeps its previous value only when the key, its value or Items is
                        ' missing; on a fresh object that previous value is Nothing.
                        val = collData.ToArray
                        ' The new array replaces any earlier one as a whole; rows are never merged
                        ' with rows from a previous load.
                        Me.ZIPLOOKUPCOUNTRIES = CType(val, ZIPLOOKUPCOUNTRIES_DATAITEM())
                    End If
                End If
            End If
        End If

        val = Nothing
        dffv = Nothing
        ' Read the same way as ZIPLOOKUPCOUNTRIES. Each element must be a DataFormItem, and an
        ' empty collection gives an empty array.
        If dfi.TryGetValue("VALIDATIONCOUNTRIES", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                    val = val.Items
                    If val IsNot Nothing Then
                        Dim collData = New System.Collections.Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM)()
                        ' The loop variable is typed DataFormItem, so each element is cast as it
                        ' is taken. An element of another type stops the loop with
                        ' InvalidCastException and leaves VALIDATIONCOUNTRIES unchanged, because
                        ' the array is assigned only after the loop ends.
                        For Each itemDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(val, System.Collections.IEnumerable)
                            Dim li_VALIDATIONCOUNTRIES As New VALIDATIONCOUNTRIES_DATAITEM()
                            ' These rows read BROWSABLE as well as COUNTRYID. A row whose item
                            ' lacks BROWSABLE keeps Nothing for it.
                            li_VALIDATIONCOUNTRIES.SetValues(itemDfi)
                            collData.Add(li_VALIDATIONCOUNTRIES)
                        Next
                        val = collData.ToArray
                        ' The new array replaces any earlier VALIDATIONCOUNTRIES as a whole. Rows
                        ' from a previous load are not kept.
                        Me.VALIDATIONCOUNTRIES = CType(val, VALIDATIONCOUNTRIES_DATAITEM())
                    End If
                End If
            End If
        End If

        bv = False
        If dfi.TryGetValueForPropertyAssignment("UPDATECONTACTS", bv) Then
            Me.UPDATECONTACTS = bv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("HASCONTACTS", bv) Then
            Me.HASCONTACTS = bv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", gv) Then
            Me.DONOTMAILREASONCODEID = gv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", sv) Then
            Me.INFOSOURCECOMMENTS = sv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("COMMENTS", sv) Then
            Me.COMMENTS = sv
        End If
        val = Nothing
        dffv = Nothing
        ' CONSTITUENTTYPE accepts text or an integer. Nothing or DBNull leaves it unchanged, and
        ' it is never written on save.
        If dfi.TryGetValue("CONSTITUENTTYPE", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                    If TypeOf (val) Is String Then
                        Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(val, System.String))
                    Else
                        Me.CONSTITUENTTYPE = CType(val, System.Nullable(Of Int32))
                    End If
                End If
            End If
        End If

        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RELATIONPHONEID", gv) Then
            Me.RELATIONPHONEID = gv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("ADDPHONE", bv) Then
            Me.ADDPHONE = bv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("EDITPHONE", bv) Then
            Me.EDITPHONE = bv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", gv) Then
            Me.PHONETYPECODEID = gv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("NUMBER", sv) Then
            Me.NUMBER = sv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PHONECOUNTRYID", gv) Then
            Me.PHONECOUNTRYID = gv
        End If
        val = Nothing
        dffv = Nothing
        If dfi.TryGetValue("PHONESTARTTIME", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                    If TypeOf (val) Is String Then
                        Me.PHONESTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(val, System.String))
                    Else
                        ' A boxed value that is neither a String nor an HourMinute throws
                        ' InvalidCastException, as with the month-day fields.
                        Me.PHONESTARTTIME = CType(val, HourMinute)
                    End If
                End If
            End If
        End If

        val = Nothing
        dffv = Nothing
        If dfi.TryGetValue("PHONEENDTIME", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                    If TypeOf (val) Is String Then
                        Me.PHONEENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(val, System.String))
                    Else
                        ' Same rule as PHONESTARTTIME: only a String or an HourMinute is accepted.
                        Me.PHONEENDTIME = CType(val, HourMinute)
                    End If
                End If
            End If
        End If

        dtv = Nothing
        If dfi.TryGetValueForPropertyAssignment("PHONESTARTDATE", dtv) Then
            Me.PHONESTARTDATE = dtv
        End If
        dtv = Nothing
        If dfi.TryGetValueForPropertyAssignment("PHONEENDDATE", dtv) Then
            Me.PHONEENDDATE = dtv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("PHONEPRIMARY", bv) Then
            Me.PHONEPRIMARY = bv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("DONOTCALL", bv) Then
            Me.DONOTCALL = bv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("DONOTCALLREASONCODEID", gv) Then
            Me.DONOTCALLREASONCODEID = gv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("PHONEISCONFIDENTIAL", bv) Then
            Me.PHONEISCONFIDENTIAL = bv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECODEID", gv) Then
            Me.PHONEINFOSOURCECODEID = gv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECOMMENTS", sv) Then
            Me.PHONEINFOSOURCECOMMENTS = sv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RELATIONEMAILADDRESSID", gv) Then
            Me.RELATIONEMAILADDRESSID = gv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("ADDEMAILADDRESS", bv) Then
            Me.ADDEMAILADDRESS = bv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("EDITEMAILADDRESS", bv) Then
            Me.EDITEMAILADDRESS = bv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", gv) Then
            Me.EMAILADDRESSTYPECODEID = gv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", sv) Then
            Me.EMAILADDRESS = sv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSPRIMARY", bv) Then
            Me.EMAILADDRESSPRIMARY = bv
        End If
        bv = False
        If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", bv) Then
            Me.DONOTEMAIL = bv
        End If
        gv = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECODEID", gv) Then
            Me.EMAILADDRESSINFOSOURCECODEID = gv
        End If
        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECOMMENTS", sv) Then
            Me.EMAILADDRESSINFOSOURCECOMMENTS = sv
        End If
        val = Nothing
        dffv = Nothing
        ' RECIPROCALCONSTITUENTTYPE is read like CONSTITUENTTYPE and is also never written on
        ' save.
        If dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                    If TypeOf (val) Is String Then
                        Me.RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(val, System.String))
                    Else
                        Me.RECIPROCALCONSTITUENTTYPE = CType(val, System.Nullable(Of Int32))
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds the item sent on save. Only some loaded fields are written back. The following are
    ''' read by SetValues but never copied here, so changing them on this object does not affect
    ''' what is saved: both constituent IDs, ORGPRIMARYADDRESSID, both names, SPOUSENAME,
    ''' SPOUSEHASMATCHINGADDRESSES, every NCOA field, HASCONTACTS, both constituent types and the
    ''' two country lists.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' A new item is built on each call. Two saves from the same object give two independent
        ' items, and nothing from an earlier build carries over.
        Dim dfi = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
        ' val is one Object reused for every write. Assigning a Nullable or another value type to
        ' it boxes the property's value at that moment.
        Dim val As Object = Nothing
        ' Writes follow the load order but begin at RECIPROCALTYPECODEID. The two constituent IDs
        ' that SetValues reads first are never sent.
        val = Me.RECIPROCALTYPECODEID
        ' SetValueIfNotNull leaves a field out when its value is Nothing. A Nullable property with
        ' no value boxes to Nothing, and so does a string property holding Nothing. An unset
        ' property is therefore omitted from the item rather than written as a null entry. The
        ' same rule applies to every write below.
        dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", val)
        val = Me.RELATIONSHIPTYPECODEID
        dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", val)
        ' Dates go out as boxed Date values, not as text, unlike the MonthDay and HourMinute
        ' fields written further down.
        val = Me.RELATIONSHIPSTARTDATE
        dfi.SetValueIfNotNull("RELATIONSHIPSTARTDATE", val)
        val = Me.RELATIONSHIPENDDATE
        dfi.SetValueIfNotNull("RELATIONSHIPENDDATE", val)
        ' ISCONTACT set to False boxes to False, not Nothing, so the key is written. Only a
        ' property with no value at all is left out.
        val = Me.ISCONTACT
        dfi.SetValueIfNotNull("ISCONTACT", val)
        val = Me.ISPRIMARYCONTACT
        dfi.SetValueIfNotNull("ISPRIMARYCONTACT", val)
        ' A Guid.Empty value is not Nothing, so it is written like any other Guid. A successful
        ' load that read Guid.Empty therefore sends Guid.Empty back.
        val = Me.CONTACTTYPECODEID
        dfi.SetValueIfNotNull("CONTACTTYPECODEID", val)
        val = Me.POSITION
        dfi.SetValueIfNotNull("POSITION", val)
        val = Me.ISPRIMARYBUSINESS
        dfi.SetValueIfNotNull("ISPRIMARYBUSINESS", val)
        val = Me.ISMATCHINGGIFTRELATIONSHIP
        dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", val)
        ' RELATIONADDRESSID, ADDADDRESS and EDITADDRESS are written side by side, with no check
        ' that they agree.
        val = Me.RELATIONADDRESSID
        dfi.SetValueIfNotNull("RELATIONADDRESSID", val)
        val = Me.ADDADDRESS
        dfi.SetValueIfNotNull("ADDADDRESS", val)
        val = Me.EDITADDRESS
        dfi.SetValueIfNotNull("EDITADDRESS", val)
        val = Me.ADDRESSTYPECODEID
        dfi.SetValueIfNotNull("ADDRESSTYPECODEID", val)
        val = Me.ADDRESSBLOCK
        dfi.SetValueIfNotNull("ADDRESSBLOCK", val)
        val = Me.CITY
        dfi.SetValueIfNotNull("CITY", val)
        val = Me.STATEID
        dfi.SetValueIfNotNull("STATEID", val)
        ' POSTCODE is loaded through the raw-value path but saved like any other string property.
        val = Me.POSTCODE
        dfi.SetValueIfNotNull("POSTCODE", val)
        val = Me.COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", val)
        val = Me.CART
        dfi.SetValueIfNotNull("CART", val)
        val = Me.DPC
        dfi.SetValueIfNotNull("DPC", val)
        val = Me.LOT
        dfi.SetValueIfNotNull("LOT", val)
        ' MonthDay is written as its storage string. That is the text form the String branch in
        ' SetValues turns back into a MonthDay with DataListStringValueToMonthDay.
        val = Me.STARTDATE.ToStorageString()
        dfi.SetValueIfNotNull("STARTDATE", val)
        val = Me.ENDDATE.ToStorageString()
        dfi.SetValueIfNotNull("ENDDATE", val)
        val = Me.[PRIMARY]
        dfi.SetValueIfNotNull("PRIMARY", val)
        val = Me.DONOTMAIL
        dfi.SetValueIfNotNull("DONOTMAIL", val)
        ' UPDATEMATCHINGSPOUSEADDRESSES is written. SPOUSENAME and SPOUSEHASMATCHINGADDRESSES are
        ' only loaded.
        val = Me.UPDATEMATCHINGSPOUSEADDRESSES
        dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", val)
        val = Me.OMITFROMVALIDATION
        dfi.SetValueIfNotNull("OMITFROMVALIDATION", val)
        val = Me.COUNTYCODEID
        dfi.SetValueIfNotNull("COUNTYCODEID", val)
        val = Me.CONGRESSIONALDISTRICTCODEID
        dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", val)
        val = Me.STATEHOUSEDISTRICTCODEID
        dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", val)
        val = Me.STATESENATEDISTRICTCODEID
        dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", val)
        val = Me.LOCALPRECINCTCODEID
        dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", val)
        val = Me.INFOSOURCECODEID
        dfi.SetValueIfNotNull("INFOSOURCECODEID", val)
        val = Me.REGIONCODEID
        dfi.SetValueIfNotNull("REGIONCODEID", val)
        ' LASTVALIDATIONATTEMPTDATE and VALIDATIONMESSAGE are sent on save as they were loaded,
        ' unless a caller replaces them first.
        val = Me.LASTVALIDATIONATTEMPTDATE
        dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", val)
        val = Me.VALIDATIONMESSAGE
        dfi.SetValueIfNotNull("VALIDATIONMESSAGE", val)
        ' CERTIFICATIONDATA goes out as a Nullable integer, not as text, although the load path
        ' also accepts it as a string.
        val = Me.CERTIFICATIONDATA
        dfi.SetValueIfNotNull("CERTIFICATIONDATA", val)
        ' UPDATECONTACTS is written; HASCONTACTS is only loaded.
        val = Me.UPDATECONTACTS
        dfi.SetValueIfNotNull("UPDATECONTACTS", val)
        val = Me.DONOTMAILREASONCODEID
        dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", val)
        val = Me.INFOSOURCECOMMENTS
        dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", val)
        val = Me.COMMENTS
        dfi.SetValueIfNotNull("COMMENTS", val)
        ' The phone block mirrors the address block: an ID, the add and edit flags, then the
        ' phone's own fields, each omitted when Nothing.
        val = Me.RELATIONPHONEID
        dfi.SetValueIfNotNull("RELATIONPHONEID", val)
        val = Me.ADDPHONE
        dfi.SetValueIfNotNull("ADDPHONE", val)
        val = Me.EDITPHONE
        dfi.SetValueIfNotNull("EDITPHONE", val)
        val = Me.PHONETYPECODEID
        dfi.SetValueIfNotNull("PHONETYPECODEID", val)
        val = Me.NUMBER
        dfi.SetValueIfNotNull("NUMBER", val)
        val = Me.PHONECOUNTRYID
        dfi.SetValueIfNotNull("PHONECOUNTRYID", val)
        ' Phone times are likewise written as storage strings, matching the HourMinute string
        ' parse in SetValues.
        val = Me.PHONESTARTTIME.ToStorageString()
        dfi.SetValueIfNotNull("PHONESTARTTIME", val)
        val = Me.PHONEENDTIME.ToStorageString()
        dfi.SetValueIfNotNull("PHONEENDTIME", val)
        val = Me.PHONESTARTDATE
        dfi.SetValueIfNotNull("PHONESTARTDATE", val)
        val = Me.PHONEENDDATE
        dfi.SetValueIfNotNull("PHONEENDDATE", val)
        val = Me.PHONEPRIMARY
        dfi.SetValueIfNotNull("PHONEPRIMARY", val)
        val = Me.DONOTCALL
        dfi.SetValueIfNotNull("DONOTCALL", val)
        val = Me.DONOTCALLREASONCODEID
        dfi.SetValueIfNotNull("DONOTCALLREASONCODEID", val)
        val = Me.PHONEISCONFIDENTIAL
        dfi.SetValueIfNotNull("PHONEISCONFIDENTIAL", val)
        val = Me.PHONEINFOSOURCECODEID
        dfi.SetValueIfNotNull("PHONEINFOSOURCECODEID", val)
        val = Me.PHONEINFOSOURCECOMMENTS
        dfi.SetValueIfNotNull("PHONEINFOSOURCECOMMENTS", val)
        ' The email block follows the same layout. EMAILADDRESS is sent as the stored string, with
        ' no format check in this class.
        val = Me.RELATIONEMAILADDRESSID
        dfi.SetValueIfNotNull("RELATIONEMAILADDRESSID", val)
        val = Me.ADDEMAILADDRESS
        dfi.SetValueIfNotNull("ADDEMAILADDRESS", val)
        val = Me.EDITEMAILADDRESS
        dfi.SetValueIfNotNull("EDITEMAILADDRESS", val)
        val = Me.EMAILADDRESSTYPECODEID
        dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", val)
        val = Me.EMAILADDRESS
        dfi.SetValueIfNotNull("EMAILADDRESS", val)
        val = Me.EMAILADDRESSPRIMARY
        dfi.SetValueIfNotNull("EMAILADDRESSPRIMARY", val)
        val = Me.DONOTEMAIL
        dfi.SetValueIfNotNull("DONOTEMAIL", val)
        val = Me.EMAILADDRESSINFOSOURCECODEID
        dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECODEID", val)
        val = Me.EMAILADDRESSINFOSOURCECOMMENTS
        dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECOMMENTS", val)

        ' Every Nullable and string property left unset is absent from the returned item.
        Return dfi
    End Function

    ''' <summary>
    ''' Loading through the base class comes straight here. The merge-on-failed-lookup rule of
    ''' SetValues therefore applies.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' dataFormItem is passed to SetValues with no Nothing check, unlike in the DataFormItem
        ' constructor, so a Nothing argument fails at the first lookup inside SetValues.
        SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' One row of the ZIPLOOKUPCOUNTRIES list. The outer SetValues creates a new row for each item
    ''' and fills it.
    ''' </summary>
    Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM
        ''' <summary>
        ''' Both row fields start as Nothing and are filled only by SetValues or by the setters.
        ''' </summary>
        Private _COUNTRYID As System.Nullable(Of Guid)
        Private _COUNTRYNAME As String

        Public Property COUNTRYID() As System.Nullable(Of Guid)
            Get
                Return _COUNTRYID
            End Get
            Set(value As System.Nullable(Of Guid))
                _COUNTRYID = Value
            End Set
        End Property

        Public Property COUNTRYNAME() As String
            Get
                Return _COUNTRYNAME
            End Get
            Set(value As String)
                _COUNTRYNAME = Value
            End Set
        End Property

        ''' <summary>
        ''' A failed lookup leaves the row's property as it was, which is Nothing on a new row.
        ''' </summary>
        Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim val As Object = Nothing
            Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim gv As System.Guid = Nothing
            Dim bv As System.Boolean = Nothing
            Dim dtv As System.Nullable(Of Date) = Nothing
            Dim sv As String = Nothing
            gv = System.Guid.Empty
            ' A successful read stores the Guid even when it is Guid.Empty.
            If dfi.TryGetValueForPropertyAssignment("COUNTRYID", gv) Then
                Me.COUNTRYID = gv
            End If
            sv = Nothing
            ' A successful read may store Nothing as COUNTRYNAME, since sv can come back Nothing.
            If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", sv) Then
                Me.COUNTRYNAME = sv
            End If

        End Sub

        ''' <summary>
        ''' Writes only the non-null values of this row. The outer BuildDataFormItemForSave does not
        ''' include these rows.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Each call builds a new item with at most two keys. A row with both values Nothing
            ' gives an item with no keys.
            Dim dfi = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim val As Object = Nothing
            val = Me.COUNTRYID
            dfi.SetValueIfNotNull("COUNTRYID", val)
            val = Me.COUNTRYNAME
            dfi.SetValueIfNotNull("COUNTRYNAME", val)

            Return dfi
        End Function

    End Class

    ''' <summary>
    ''' One row of the VALIDATIONCOUNTRIES list. The outer SetValues creates a new row for each item
    ''' and fills it.
    ''' </summary>
    Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM
        Private _COUNTRYID As System.Nullable(Of Guid)
        Private _BROWSABLE As System.Nullable(Of Boolean)

        Public Property COUNTRYID() As System.Nullable(Of Guid)
            Get
                Return _COUNTRYID
            End Get
            Set(value As System.Nullable(Of Guid))
                _COUNTRYID = Value
            End Set
        End Property

        Public Property BROWSABLE() As System.Nullable(Of Boolean)
            Get
                Return _BROWSABLE
            End Get
            Set(value As System.Nullable(Of Boolean))
                _BROWSABLE = Value
            End Set
        End Property

        ''' <summary>
        ''' As with the other row type, a failed lookup leaves COUNTRYID or BROWSABLE as Nothing on
        ''' a new row. After a successful read BROWSABLE is True or False, never Nothing.
        ''' </summary>
        Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim val As Object = Nothing
            Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim gv As System.Guid = Nothing
            Dim bv As System.Boolean = Nothing
            Dim dtv As System.Nullable(Of Date) = Nothing
            Dim sv As String = Nothing
            gv = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("COUNTRYID", gv) Then
                Me.COUNTRYID = gv
            End If
            bv = False
            ' bv starts as False, but that default reaches BROWSABLE only when the lookup reports
            ' success.
            If dfi.TryGetValueForPropertyAssignment("BROWSABLE", bv) Then
                Me.BROWSABLE = bv
            End If

        End Sub

        ''' <summary>
        ''' Writes only the non-null values of this row. The outer BuildDataFormItemForSave does not
        ''' include these rows.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Like the other row type, this returns a fresh item. A False BROWSABLE is written,
            ' because only Nothing is skipped.
            Dim dfi = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim val As Object = Nothing
            val = Me.COUNTRYID
            dfi.SetValueIfNotNull("COUNTRYID", val)
            val = Me.BROWSABLE
            dfi.SetValueIfNotNull("BROWSABLE", val)

            Return dfi
        End Function

    End Class

End Class
End Namespace
