Option Strict On
Option Explicit On
Option Infer On

Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.FormExtensions
Imports Eltelix.DorveTec.XmlTypes

Namespace ViewForms.Constituent

    ''' <summary>
    ''' GeneratedCodeAttribute marks the class as tool-produced, and code analysis tools that honour
    ''' the attribute suppress warnings for it. NotInheritable means the field set cannot be
    ''' extended by subclassing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentPageExpressionViewFormData
        Inherits ViewFormData

        ''' <summary>
        ''' Every field except the two Strings is Nullable, so a value the reply did not carry stays
        ''' Nothing. That keeps it distinct from False, 0 or Guid.Empty. The two Strings are
        ''' likewise Nothing until loaded.
        ''' </summary>
        Private _NAME As String
        Private _ISINACTIVE As Boolean?
        Private _DECEASED As Boolean?
        Private _ISORG As Boolean?
        Private _ISSELF As Boolean?
        Private _ISPROSPECT As Boolean?
        Private _ISFORMERPROSPECT As Boolean?
        Private _ISFUNDRAISER As Boolean?
        Private _ISFORMERFUNDRAISER As Boolean?
        Private _ISVOLUNTEER As Boolean?
        Private _ISFORMERVOLUNTEER As Boolean?
        Private _ISCOMMUNITYMEMBER As Boolean?
        Private _ISREGISTRANT As Boolean?
        Private _ISVENDOR As Boolean?
        Private _APPUSERID As Guid?
        Private _ATTRIBUTEDEFINED As Boolean?
        Private _SMARTFIELDDEFINED As Boolean?
        Private _UPDATEPENDING As Boolean?
        Private _CONSTITUENTID As Guid?
        Private _HASSPOUSE As Boolean?
        Private _AGE As Int32?
        Private _ISALUMNUS As Boolean?
        Private _ISSTUDENT As Boolean?
        Private _ISFORMERSTUDENT As Boolean?
        Private _VALIDSEARCHCRITERIASTRICT As Boolean?
        Private _VALIDSEARCHCRITERIARELAXED As Boolean?
        Private _EDUCATIONATTRIBUTEDEFINED As Boolean?
        Private _ISGROUPMEMBER As Boolean?
        Private _ISGROUP As Boolean?
        Private _GROUPCANBEDONOR As Boolean?
        Private _CURRENTMEMBERCOUNT As Int32?
        Private _PREVIOUSMEMBERCOUNT As Int32?
        Private _HASCOMMUNITYDATA As Boolean?
        Private _ISHOUSEHOLD As Boolean?
        Private _HOUSEHOLDID As Guid?
        Private _MAPPINGCREDENTIALSEXIST As Boolean?
        Private _ISFACULTY As Boolean?
        Private _HASSTEWARDSHIPPLAN As Boolean?
        Private _DECEASINGOPTIONSSET As Boolean?
        Private _ISDISSOLVED As Boolean?
        Private _SPOUSERELATIONSHIPID As Guid?
        Private _ISPLANNEDGIVER As Boolean?
        Private _ISPATRON As Boolean?
        Private _ISBANK As Boolean?
        Private _HASIND2ORGRELATIONS As Boolean?
        Private _ISCOMMITTEE As Boolean?
        Private _ISGRANTOR As Boolean?
        Private _ISSPONSOR As Boolean?
        Private _SPONSORTYPECODE As Byte?
        Private _ISCOMMITTEEMEMBER As Boolean?
        Private _HASMULTIPLEMGCONDITIONS As Boolean?
        Private _ISCONSTITUENT As Boolean?
        Private _CANBEDONOR As Boolean?
        Private _USER_GRANTED_IND_TO_IND_REL_ADD_FOR_CONSTIT As Boolean?
        Private _USER_GRANTED_CONSTITNOTENOTIFICATION_ADD As Boolean?
        Private _USER_GRANTED_CONSTITNOTENOTIFICATION_EDIT As Boolean?
        Private _USER_GRANTED_CONSTITNOTE_ADD As Boolean?
        Private _USER_GRANTED_CONSTITMEDIALINK_ADD As Boolean?
        Private _USER_GRANTED_CONSTITATTACHMENT_ADD As Boolean?
        Private _USER_GRANTED_CONSTITNOTE_EDIT_2 As Boolean?
        Private _USER_GRANTED_CONSTITMEDIALINK_EDIT As Boolean?
        Private _USER_GRANTED_CONSTITATTACHMENT_EDIT As Boolean?
        Private _USER_GRANTED_CONSTITATTACHMENT_VIEW As Boolean?
        Private _USER_GRANTED_ADDRESS_GEOCODE As Boolean?
        Private _USER_GRANTED_CONSTITNOTENOTIFICATION_DELETE As Boolean?
        Private _USER_GRANTED_CONSTITNOTE_DELETE As Boolean?
        Private _USER_GRANTED_CONSTITMEDIALINK_DELETE As Boolean?
        Private _USER_GRANTED_CONSTITATTACHMENT_DELETE As Boolean?
        Private _USER_GRANTED_ADDRESS_DELETE_FOR_CONSTIT As Boolean?
        Private _USER_GRANTED_CONSTITUENT_MAPENTITY As Boolean?
        Private _ISFORMERSPONSOR As Boolean?
        Private _MARRIAGERULESSET As Boolean?
        Private _ISADVOCATE As Boolean?
        Private _HASRECEIVEDFUNDS As Boolean?
        Private _ADDRESSATTRIBUTEDEFINED As Boolean?
        Private _ISFAFREGISTRANT As Boolean?
        Private _VIEWREVENUETEXTLINKTEXT As String
        Private _USER_GRANTED_CONSTITPERSONALINFO_EDIT As Boolean?

        ''' <summary>
        ''' NAME is Nothing until a NAME value is found in a loaded form item.
        ''' </summary>
        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                ' The setter stores any string as given, including Nothing, with no trimming or
                ' checks. A later SetValues call that finds a NAME key overwrites it, and one that
                ' does not find the key leaves it alone.
                _NAME = value
            End Set
        End Property

        ''' <summary>
        ''' In a VB If, a Nothing Boolean? behaves as False. So a check such as If d.ISINACTIVE Then
        ''' cannot tell a loaded False from a value that was never loaded. Test HasValue first when
        ''' that difference matters.
        ''' </summary>
        Public Property ISINACTIVE() As Boolean?
            Get
                Return _ISINACTIVE
            End Get
            Set(ByVal value As Boolean?)
                _ISINACTIVE = value
            End Set
        End Property

        ''' <summary>
        ''' DECEASED is read from its own key, independently of ISINACTIVE. A reply can therefore
        ''' set DECEASED to True while ISINACTIVE stays Nothing or False, and no code here
        ''' reconciles the two.
        ''' </summary>
        Public Property DECEASED() As Boolean?
            Get
                Return _DECEASED
            End Get
            Set(ByVal value As Boolean?)
                _DECEASED = value
            End Set
        End Property

        ''' <summary>
        ''' ISORG, ISHOUSEHOLD, ISGROUP, ISBANK and ISCOMMITTEE are each loaded from their own key.
        ''' This class never checks that they agree, so several of them can be True at once.
        ''' </summary>
        Public Property ISORG() As Boolean?
            Get
                Return _ISORG
            End Get
            Set(ByVal value As Boolean?)
                _ISORG = value
            End Set
        End Property

        ''' <summary>
        ''' ISSELF is only ever set from the ISSELF key or by the setter. Nothing here compares
        ''' APPUSERID with CONSTITUENTID to derive it, so the three can disagree if the reply says
        ''' so.
        ''' </summary>
        Public Property ISSELF() As Boolean?
            Get
                Return _ISSELF
            End Get
            Set(ByVal value As Boolean?)
                _ISSELF = value
            End Set
        End Property

        ''' <summary>
        ''' ISPROSPECT and ISFORMERPROSPECT are separate keys. Both can be True, both can be False,
        ''' or either can be Nothing, because no rule in this class makes them exclusive.
        ''' </summary>
        Public Property ISPROSPECT() As Boolean?
            Get
                Return _ISPROSPECT
            End Get
            Set(ByVal value As Boolean?)
                _ISPROSPECT = value
            End Set
        End Property

        Public Property ISFORMERPROSPECT() As Boolean?
            Get
                Return _ISFORMERPROSPECT
            End Get
            Set(ByVal value As Boolean?)
                _ISFORMERPROSPECT = value
            End Set
        End Property

        ''' <summary>
        ''' ISFUNDRAISER is paired with ISFORMERFUNDRAISER in the same way as the prospect pair. The
        ''' two are independent flags, each filled only when its own key is present.
        ''' </summary>
        Public Property ISFUNDRAISER() As Boolean?
            Get
                Return _ISFUNDRAISER
            End Get
            Set(ByVal value As Boolean?)
                _ISFUNDRAISER = value
            End Set
        End Property

        Public Property ISFORMERFUNDRAISER() As Boolean?
            Get
                Return _ISFORMERFUNDRAISER
            End Get
            Set(ByVal value As Boolean?)
                _ISFORMERFUNDRAISER = value
            End Set
        End Property

        ''' <summary>
        ''' The same rule holds for ISVOLUNTEER and ISFORMERVOLUNTEER. Setting one through its
        ''' setter does not touch the other.
        ''' </summary>
        Public Property ISVOLUNTEER() As Boolean?
            Get
                Return _ISVOLUNTEER
            End Get
            Set(ByVal value As Boolean?)
                _ISVOLUNTEER = value
            End Set
        End Property

        Public Property ISFORMERVOLUNTEER() As Boolean?
            Get
                Return _ISFORMERVOLUNTEER
            End Get
            Set(ByVal value As Boolean?)
                _ISFORMERVOLUNTEER = value
            End Set
        End Property

        ''' <summary>
        ''' ISCOMMUNITYMEMBER is loaded separately from HASCOMMUNITYDATA, and neither value is
        ''' derived from the other in this class.
        ''' </summary>
        Public Property ISCOMMUNITYMEMBER() As Boolean?
            Get
                Return _ISCOMMUNITYMEMBER
            End Get
            Set(ByVal value As Boolean?)
                _ISCOMMUNITYMEMBER = value
            End Set
        End Property

        ''' <summary>
        ''' ISREGISTRANT is distinct from ISFAFREGISTRANT, which is read from its own key near the
        ''' end of SetValues. Setting one has no effect on the other.
        ''' </summary>
        Public Property ISREGISTRANT() As Boolean?
            Get
                Return _ISREGISTRANT
            End Get
            Set(ByVal value As Boolean?)
                _ISREGISTRANT = value
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts Nothing. Assigning Nothing puts the property back into the same state
        ''' as an instance on which no load has found ISVENDOR.
        ''' </summary>
        Public Property ISVENDOR() As Boolean?
            Get
                Return _ISVENDOR
            End Get
            Set(ByVal value As Boolean?)
                _ISVENDOR = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing means the reply had no APPUSERID. Guid.Empty would mean the reply carried an
        ''' Empty ID.
        ''' </summary>
        Public Property APPUSERID() As Guid?
            Get
                Return _APPUSERID
            End Get
            Set(ByVal value As Guid?)
                _APPUSERID = value
            End Set
        End Property

        ''' <summary>
        ''' ATTRIBUTEDEFINED, EDUCATIONATTRIBUTEDEFINED and ADDRESSATTRIBUTEDEFINED come from three
        ''' separate keys. None of them implies another here, so a reply may supply any subset of
        ''' them.
        ''' </summary>
        Public Property ATTRIBUTEDEFINED() As Boolean?
            Get
                Return _ATTRIBUTEDEFINED
            End Get
            Set(ByVal value As Boolean?)
                _ATTRIBUTEDEFINED = value
            End Set
        End Property

        Public Property SMARTFIELDDEFINED() As Boolean?
            Get
                Return _SMARTFIELDDEFINED
            End Get
            Set(ByVal value As Boolean?)
                _SMARTFIELDDEFINED = value
            End Set
        End Property

        ''' <summary>
        ''' UPDATEPENDING holds what the reply said at load time. It changes only through another
        ''' SetValues call that finds the key, or through the setter, and never by itself.
        ''' </summary>
        Public Property UPDATEPENDING() As Boolean?
            Get
                Return _UPDATEPENDING
            End Get
            Set(ByVal value As Boolean?)
                _UPDATEPENDING = value
            End Set
        End Property

        ''' <summary>
        ''' CONSTITUENTID is filled in the same guidValue pattern as APPUSERID. It is unrelated to
        ''' DataFormInstanceID, which returns the same fixed Guid for every instance however this
        ''' property is set.
        ''' </summary>
        Public Property CONSTITUENTID() As Guid?
            Get
                Return _CONSTITUENTID
            End Get
            Set(ByVal value As Guid?)
                _CONSTITUENTID = value
            End Set
        End Property

        ''' <summary>
        ''' HASSPOUSE is not tied to SPOUSERELATIONSHIPID in code. A reply that sends HASSPOUSE True
        ''' but omits SPOUSERELATIONSHIPID leaves the ID Nothing, with no error.
        ''' </summary>
        Public Property HASSPOUSE() As Boolean?
            Get
                Return _HASSPOUSE
            End Get
            Set(ByVal value As Boolean?)
                _HASSPOUSE = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing when the reply lacks AGE or holds a database null. A string value is converted
        ''' by DataListUtility.DataListStringValueToInt in SetValues.
        ''' </summary>
        Public Property AGE() As Int32?
            Get
                Return _AGE
            End Get
            Set(ByVal value As Int32?)
                ' The setter stores any Int32, negative values included. No range check happens
                ' here, and none happens in the numeric branch of SetValues either.
                _AGE = value
            End Set
        End Property

        Public Property ISALUMNUS() As Boolean?
            Get
                Return _ISALUMNUS
            End Get
            Set(ByVal value As Boolean?)
                _ISALUMNUS = value
            End Set
        End Property

        ''' <summary>
        ''' ISSTUDENT, ISFORMERSTUDENT and ISALUMNUS are read from three separate keys. More than
        ''' one can be True after a load, because none is derived from the others.
        ''' </summary>
        Public Property ISSTUDENT() As Boolean?
            Get
                Return _ISSTUDENT
            End Get
            Set(ByVal value As Boolean?)
                _ISSTUDENT = value
            End Set
        End Property

        Public Property ISFORMERSTUDENT() As Boolean?
            Get
                Return _ISFORMERSTUDENT
            End Get
            Set(ByVal value As Boolean?)
                _ISFORMERSTUDENT = value
            End Set
        End Property

        ''' <summary>
        ''' VALIDSEARCHCRITERIASTRICT and VALIDSEARCHCRITERIARELAXED are separate keys. A reply may
        ''' supply one without the other, and the missing one stays Nothing on a fresh instance.
        ''' </summary>
        Public Property VALIDSEARCHCRITERIASTRICT() As Boolean?
            Get
                Return _VALIDSEARCHCRITERIASTRICT
            End Get
            Set(ByVal value As Boolean?)
                _VALIDSEARCHCRITERIASTRICT = value
            End Set
        End Property

        Public Property VALIDSEARCHCRITERIARELAXED() As Boolean?
            Get
                Return _VALIDSEARCHCRITERIARELAXED
            End Get
            Set(ByVal value As Boolean?)
                _VALIDSEARCHCRITERIARELAXED = value
            End Set
        End Property

        Public Property EDUCATIONATTRIBUTEDEFINED() As Boolean?
            Get
                Return _EDUCATIONATTRIBUTEDEFINED
            End Get
            Set(ByVal value As Boolean?)
                _EDUCATIONATTRIBUTEDEFINED = value
            End Set
        End Property

        ''' <summary>
        ''' ISGROUPMEMBER is read from a different key than ISGROUP, so both can be True, both
        ''' False, or either Nothing.
        ''' </summary>
        Public Property ISGROUPMEMBER() As Boolean?
            Get
                Return _ISGROUPMEMBER
            End Get
            Set(ByVal value As Boolean?)
                _ISGROUPMEMBER = value
            End Set
        End Property

        Public Property ISGROUP() As Boolean?
            Get
                Return _ISGROUP
            End Get
            Set(ByVal value As Boolean?)
                _ISGROUP = value
            End Set
        End Property

        ''' <summary>
        ''' GROUPCANBEDONOR and CANBEDONOR are each read from their own key. The two may disagree,
        ''' because neither is computed from the other here.
        ''' </summary>
        Public Property GROUPCANBEDONOR() As Boolean?
            Get
                Return _GROUPCANBEDONOR
            End Get
            Set(ByVal value As Boolean?)
                _GROUPCANBEDONOR = value
            End Set
        End Property

        ''' <summary>
        ''' Like AGE and PREVIOUSMEMBERCOUNT, this is filled by the explicit null and type checks in
        ''' SetValues rather than by the typed helper.
        ''' </summary>
        Public Property CURRENTMEMBERCOUNT() As Int32?
            Get
                Return _CURRENTMEMBERCOUNT
            End Get
            Set(ByVal value As Int32?)
                _CURRENTMEMBERCOUNT = value
            End Set
        End Property

        ''' <summary>
        ''' No relation between PREVIOUSMEMBERCOUNT and CURRENTMEMBERCOUNT is enforced. For example,
        ''' the pair 3 and 5 and the pair 5 and 3 are both stored exactly as the reply gives them.
        ''' </summary>
        Public Property PREVIOUSMEMBERCOUNT() As Int32?
            Get
                Return _PREVIOUSMEMBERCOUNT
            End Get
            Set(ByVal value As Int32?)
                _PREVIOUSMEMBERCOUNT = value
            End Set
        End Property

        Public Property HASCOMMUNITYDATA() As Boolean?
            Get
                Return _HASCOMMUNITYDATA
            End Get
            Set(ByVal value As Boolean?)
                _HASCOMMUNITYDATA = value
            End Set
        End Property

        ''' <summary>
        ''' ISHOUSEHOLD and HOUSEHOLDID come from separate keys. ISHOUSEHOLD can be True while
        ''' HOUSEHOLDID is Nothing, and the reverse is also possible.
        ''' </summary>
        Public Property ISHOUSEHOLD() As Boolean?
            Get
                Return _ISHOUSEHOLD
            End Get
            Set(ByVal value As Boolean?)
                _ISHOUSEHOLD = value
            End Set
        End Property

        Public Property HOUSEHOLDID() As Guid?
            Get
                Return _HOUSEHOLDID
            End Get
            Set(ByVal value As Guid?)
                _HOUSEHOLDID = value
            End Set
        End Property

        Public Property MAPPINGCREDENTIALSEXIST() As Boolean?
            Get
                Return _MAPPINGCREDENTIALSEXIST
            End Get
            Set(ByVal value As Boolean?)
                _MAPPINGCREDENTIALSEXIST = value
            End Set
        End Property

        Public Property ISFACULTY() As Boolean?
            Get
                Return _ISFACULTY
            End Get
            Set(ByVal value As Boolean?)
                _ISFACULTY = value
            End Set
        End Property

        Public Property HASSTEWARDSHIPPLAN() As Boolean?
            Get
                Return _HASSTEWARDSHIPPLAN
            End Get
            Set(ByVal value As Boolean?)
                _HASSTEWARDSHIPPLAN = value
            End Set
        End Property

        ''' <summary>
        ''' DECEASINGOPTIONSSET is loaded on its own. Its value neither sets nor clears DECEASED or
        ''' any other property.
        ''' </summary>
        Public Property DECEASINGOPTIONSSET() As Boolean?
            Get
                Return _DECEASINGOPTIONSSET
            End Get
            Set(ByVal value As Boolean?)
                _DECEASINGOPTIONSSET = value
            End Set
        End Property

        Public Property ISDISSOLVED() As Boolean?
            Get
                Return _ISDISSOLVED
            End Get
            Set(ByVal value As Boolean?)
                _ISDISSOLVED = value
            End Set
        End Property

        ''' <summary>
        ''' A value placed here is not checked against HASSPOUSE, HOUSEHOLDID or CONSTITUENTID. The
        ''' class only stores the Guid it is given.
        ''' </summary>
        Public Property SPOUSERELATIONSHIPID() As Guid?
            Get
                Return _SPOUSERELATIONSHIPID
            End Get
            Set(ByVal value As Guid?)
                _SPOUSERELATIONSHIPID = value
            End Set
        End Property

        Public Property ISPLANNEDGIVER() As Boolean?
            Get
                Return _ISPLANNEDGIVER
            End Get
            Set(ByVal value As Boolean?)
                _ISPLANNEDGIVER = value
            End Set
        End Property

        Public Property ISPATRON() As Boolean?
            Get
                Return _ISPATRON
            End Get
            Set(ByVal value As Boolean?)
                _ISPATRON = value
            End Set
        End Property

        Public Property ISBANK() As Boolean?
            Get
                Return _ISBANK
            End Get
            Set(ByVal value As Boolean?)
                _ISBANK = value
            End Set
        End Property

        ''' <summary>
        ''' The key string includes the digit exactly as written in the property name. A reply field
        ''' spelled any other way would leave this property unset.
        ''' </summary>
        Public Property HASIND2ORGRELATIONS() As Boolean?
            Get
                Return _HASIND2ORGRELATIONS
            End Get
            Set(ByVal value As Boolean?)
                _HASIND2ORGRELATIONS = value
            End Set
        End Property

        ''' <summary>
        ''' ISCOMMITTEE and ISCOMMITTEEMEMBER come from different keys and are loaded far apart in
        ''' SetValues. Each is handled on its own.
        ''' </summary>
        Public Property ISCOMMITTEE() As Boolean?
            Get
                Return _ISCOMMITTEE
            End Get
            Set(ByVal value As Boolean?)
                _ISCOMMITTEE = value
            End Set
        End Property

        Public Property ISGRANTOR() As Boolean?
            Get
                Return _ISGRANTOR
            End Get
            Set(ByVal value As Boolean?)
                _ISGRANTOR = value
            End Set
        End Property

        ''' <summary>
        ''' ISSPONSOR, ISFORMERSPONSOR and SPONSORTYPECODE are three separate keys. SPONSORTYPECODE
        ''' may hold a code while ISSPONSOR is Nothing or False.
        ''' </summary>
        Public Property ISSPONSOR() As Boolean?
            Get
                Return _ISSPONSOR
            End Get
            Set(ByVal value As Boolean?)
                _ISSPONSOR = value
            End Set
        End Property

        ''' <summary>
        ''' Held as a Byte?, so a loaded value lies between 0 and 255.
        ''' </summary>
        Public Property SPONSORTYPECODE() As Byte?
            Get
                Return _SPONSORTYPECODE
            End Get
            Set(ByVal value As Byte?)
                ' Under Option Strict On, a caller must convert an Integer explicitly before
                ' assigning it here. For example, 300 does not fit in a Byte, so it cannot be
                ' stored.
                _SPONSORTYPECODE = value
            End Set
        End Property

        Public Property ISCOMMITTEEMEMBER() As Boolean?
            Get
                Return _ISCOMMITTEEMEMBER
            End Get
            Set(ByVal value As Boolean?)
                _ISCOMMITTEEMEMBER = value
            End Set
        End Property

        Public Property HASMULTIPLEMGCONDITIONS() As Boolean?
            Get
                Return _HASMULTIPLEMGCONDITIONS
            End Get
            Set(ByVal value As Boolean?)
                _HASMULTIPLEMGCONDITIONS = value
            End Set
        End Property

        Public Property ISCONSTITUENT() As Boolean?
            Get
                Return _ISCONSTITUENT
            End Get
            Set(ByVal value As Boolean?)
                _ISCONSTITUENT = value
            End Set
        End Property

        Public Property CANBEDONOR() As Boolean?
            Get
                Return _CANBEDONOR
            End Get
            Set(ByVal value As Boolean?)
                _CANBEDONOR = value
            End Set
        End Property

        ''' <summary>
        ''' This and the other USER_GRANTED_* properties are plain settable values. Nothing in this
        ''' class recomputes them after loading.
        ''' </summary>
        Public Property USER_GRANTED_IND_TO_IND_REL_ADD_FOR_CONSTIT() As Boolean?
            Get
                Return _USER_GRANTED_IND_TO_IND_REL_ADD_FOR_CONSTIT
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_IND_TO_IND_REL_ADD_FOR_CONSTIT = value
            End Set
        End Property

        ''' <summary>
        ''' ADD, EDIT and DELETE grants for the same kind of item are separate keys. For example,
        ''' USER_GRANTED_CONSTITNOTENOTIFICATION_EDIT being True does not imply anything about the
        ''' matching ADD or DELETE property.
        ''' </summary>
        Public Property USER_GRANTED_CONSTITNOTENOTIFICATION_ADD() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITNOTENOTIFICATION_ADD
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITNOTENOTIFICATION_ADD = value
            End Set
        End Property

        Public Property USER_GRANTED_CONSTITNOTENOTIFICATION_EDIT() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITNOTENOTIFICATION_EDIT
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITNOTENOTIFICATION_EDIT = value
            End Set
        End Property

        Public Property USER_GRANTED_CONSTITNOTE_ADD() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITNOTE_ADD
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITNOTE_ADD = value
            End Set
        End Property

        Public Property USER_GRANTED_CONSTITMEDIALINK_ADD() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITMEDIALINK_ADD
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITMEDIALINK_ADD = value
            End Set
        End Property

        Public Property USER_GRANTED_CONSTITATTACHMENT_ADD() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITATTACHMENT_ADD
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITATTACHMENT_ADD = value
            End Set
        End Property

        ''' <summary>
        ''' The key used in SetValues includes the _2 suffix. A reply field named without the suffix
        ''' would not fill this property.
        ''' </summary>
        Public Property USER_GRANTED_CONSTITNOTE_EDIT_2() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITNOTE_EDIT_2
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITNOTE_EDIT_2 = value
            End Set
        End Property

        Public Property USER_GRANTED_CONSTITMEDIALINK_EDIT() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITMEDIALINK_EDIT
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITMEDIALINK_EDIT = value
            End Set
        End Property

        Public Property USER_GRANTED_CONSTITATTACHMENT_EDIT() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITATTACHMENT_EDIT
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITATTACHMENT_EDIT = value
            End Set
        End Property

        ''' <summary>
        ''' This is the only VIEW grant among the USER_GRANTED_ properties. It is loaded
        ''' independently of the attachment ADD, EDIT and DELETE grants.
        ''' </summary>
        Public Property USER_GRANTED_CONSTITATTACHMENT_VIEW() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITATTACHMENT_VIEW
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITATTACHMENT_VIEW = value
            End Set
        End Property

        ''' <summary>
        ''' USER_GRANTED_ADDRESS_GEOCODE and MAPPINGCREDENTIALSEXIST are read from different keys,
        ''' and neither is derived from the other.
        ''' </summary>
        Public Property USER_GRANTED_ADDRESS_GEOCODE() As Boolean?
            Get
                Return _USER_GRANTED_ADDRESS_GEOCODE
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_ADDRESS_GEOCODE = value
            End Set
        End Property

        Public Property USER_GRANTED_CONSTITNOTENOTIFICATION_DELETE() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITNOTENOTIFICATION_DELETE
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITNOTENOTIFICATION_DELETE = value
            End Set
        End Property

        Public Property USER_GRANTED_CONSTITNOTE_DELETE() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITNOTE_DELETE
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITNOTE_DELETE = value
            End Set
        End Property

        Public Property USER_GRANTED_CONSTITMEDIALINK_DELETE() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITMEDIALINK_DELETE
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITMEDIALINK_DELETE = value
            End Set
        End Property

        Public Property USER_GRANTED_CONSTITATTACHMENT_DELETE() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITATTACHMENT_DELETE
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITATTACHMENT_DELETE = value
            End Set
        End Property

        Public Property USER_GRANTED_ADDRESS_DELETE_FOR_CONSTIT() As Boolean?
            Get
                Return _USER_GRANTED_ADDRESS_DELETE_FOR_CONSTIT
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_ADDRESS_DELETE_FOR_CONSTIT = value
            End Set
        End Property

        Public Property USER_GRANTED_CONSTITUENT_MAPENTITY() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITUENT_MAPENTITY
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITUENT_MAPENTITY = value
            End Set
        End Property

        ''' <summary>
        ''' ISFORMERSPONSOR can be True at the same time as ISSPONSOR, because no check in this
        ''' class excludes that combination.
        ''' </summary>
        Public Property ISFORMERSPONSOR() As Boolean?
            Get
                Return _ISFORMERSPONSOR
            End Get
            Set(ByVal value As Boolean?)
                _ISFORMERSPONSOR = value
            End Set
        End Property

        Public Property MARRIAGERULESSET() As Boolean?
            Get
                Return _MARRIAGERULESSET
            End Get
            Set(ByVal value As Boolean?)
                _MARRIAGERULESSET = value
            End Set
        End Property

        Public Property ISADVOCATE() As Boolean?
            Get
                Return _ISADVOCATE
            End Get
            Set(ByVal value As Boolean?)
                _ISADVOCATE = value
            End Set
        End Property

        Public Property HASRECEIVEDFUNDS() As Boolean?
            Get
                Return _HASRECEIVEDFUNDS
            End Get
            Set(ByVal value As Boolean?)
                _HASRECEIVEDFUNDS = value
            End Set
        End Property

        Public Property ADDRESSATTRIBUTEDEFINED() As Boolean?
            Get
                Return _ADDRESSATTRIBUTEDEFINED
            End Get
            Set(ByVal value As Boolean?)
                _ADDRESSATTRIBUTEDEFINED = value
            End Set
        End Property

        Public Property ISFAFREGISTRANT() As Boolean?
            Get
                Return _ISFAFREGISTRANT
            End Get
            Set(ByVal value As Boolean?)
                _ISFAFREGISTRANT = value
            End Set
        End Property

        ''' <summary>
        ''' The text is held exactly as the lookup delivered it, and this class neither formats nor
        ''' checks it. Nothing means no load has found the key and no caller has set it.
        ''' </summary>
        Public Property VIEWREVENUETEXTLINKTEXT() As String
            Get
                Return _VIEWREVENUETEXTLINKTEXT
            End Get
            Set(ByVal value As String)
                _VIEWREVENUETEXTLINKTEXT = value
            End Set
        End Property

        ''' <summary>
        ''' This is declared and loaded last, apart from the other USER_GRANTED_ members, but it is
        ''' read the same way from its own key.
        ''' </summary>
        Public Property USER_GRANTED_CONSTITPERSONALINFO_EDIT() As Boolean?
            Get
                Return _USER_GRANTED_CONSTITPERSONALINFO_EDIT
            End Get
            Set(ByVal value As Boolean?)
                _USER_GRANTED_CONSTITPERSONALINFO_EDIT = value
            End Set
        End Property

        ''' <summary>
        ''' Leaves every property Nothing. Values arrive later through SetValuesFromDataFormItem or
        ''' the setters.
        ''' </summary>
        Public Sub New()
            ' An instance built here already reports DataFormInstanceID, because that property
            ' does not depend on any loaded data.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A missing reply, or a reply without a DataFormItem, yields an instance whose properties
        ''' are all Nothing instead of failing. The parameterless base constructor still runs
        ''' implicitly, even though it is not called here.
        ''' </summary>
        Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
            ' The AndAlso short-circuits, so reply.DataFormItem is read only after reply is known
            ' not to be Nothing. SetValues is reached only with an item that is not Nothing.
            If ((Not (reply) Is Nothing) _
                        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                ' SetValues is called directly, so construction runs the same assignment code as
                ' later loads, on an instance whose fields are all still Nothing.
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' This resolves to the overload of SetValuesFromDataFormItem that takes a String, not the
        ''' DataFormItem override defined below. VB picks the overload by argument type at compile
        ''' time.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            ' This runs after MyBase.New, so whatever the String overload assigns lands on an
            ' instance whose fields are still all Nothing.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' This ties every instance to ConstituentPageExpressionViewForm through its SpecId,
        ''' whatever data was loaded into it.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return ConstituentPageExpressionViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Copies each field of the form item into the matching property, one key at a time. A
        ''' property is assigned only when its key is found. Calling this on an already filled
        ''' instance therefore merges: fields missing from dfi keep their earlier values rather than
        ''' going back to Nothing. Each block stands on its own, so the order of the blocks carries
        ''' no meaning.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' One plain Boolean serves every Boolean? lookup. A lookup can only hand back True or
            ' False, so a Boolean? property stays Nothing only when its block makes no assignment
            ' at all.
            Dim boolValue As Boolean
            ' This plain Byte is used for the SPONSORTYPECODE lookup alone. It is set to 0 just
            ' before that lookup.
            Dim sponsorValue As Byte
            ' dfv and objVal are shared by the three number blocks and are reset to Nothing before
            ' each one. This keeps a value read for one field from being seen by the next.
            Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim objVal As Object = Nothing
            ' Shared by the four Guid lookups: APPUSERID, CONSTITUENTID, HOUSEHOLDID and
            ' SPOUSERELATIONSHIPID. Each lookup has its own reset to Guid.Empty just before it.
            Dim guidValue As Guid
            dfv = Nothing
            Dim stringValue As String = Nothing
            stringValue = Nothing
            ' Keys are matched as literal strings against the form's field IDs. Renaming a
            ' property does not rename its key, and a mistyped key leaves the property unset
            ' without any error.
            If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
                ' Like every assignment in this method, this goes through the property setter
                ' rather than the backing field.
                NAME = stringValue
            End If
            ' Each scratch variable is reset before its lookup, so every lookup starts from the
            ' same default rather than the value the previous field left behind. The default
            ' itself never reaches a property, because assignment happens only when the lookup
            ' succeeds.
            boolValue = False
            ' Worked case: a form item whose ISINACTIVE field reads True makes the lookup succeed,
            ' boolValue becomes True, and ISINACTIVE becomes True. An item with no ISINACTIVE key
            ' skips the assignment.
            If dfi.TryGetValueForPropertyAssignment("ISINACTIVE", boolValue) Then
                ISINACTIVE = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("DECEASED", boolValue) Then
                DECEASED = boolValue
            End If
            boolValue = False
            ' The If tests the helper's return value, not boolValue. A found False therefore still
            ' assigns False, which turns an earlier Nothing into False.
            If dfi.TryGetValueForPropertyAssignment("ISORG", boolValue) Then
                ISORG = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISSELF", boolValue) Then
                ISSELF = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISPROSPECT", boolValue) Then
                ISPROSPECT = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISFORMERPROSPECT", boolValue) Then
                ISFORMERPROSPECT = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISFUNDRAISER", boolValue) Then
                ISFUNDRAISER = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISFORMERFUNDRAISER", boolValue) Then
                ISFORMERFUNDRAISER = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISVOLUNTEER", boolValue) Then
                ISVOLUNTEER = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISFORMERVOLUNTEER", boolValue) Then
                ISFORMERVOLUNTEER = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISCOMMUNITYMEMBER", boolValue) Then
                ISCOMMUNITYMEMBER = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISREGISTRANT", boolValue) Then
                ISREGISTRANT = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISVENDOR", boolValue) Then
                ISVENDOR = boolValue
            End If
            ' Guid lookups start from Guid.Empty, but APPUSERID is assigned only when the lookup
            ' succeeds. A missing key therefore leaves it Nothing, which callers can tell apart
            ' from an Empty ID the reply actually carried.
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("APPUSERID", guidValue) Then
                APPUSERID = guidValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ATTRIBUTEDEFINED", boolValue) Then
                ATTRIBUTEDEFINED = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("SMARTFIELDDEFINED", boolValue) Then
                SMARTFIELDDEFINED = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("UPDATEPENDING", boolValue) Then
                UPDATEPENDING = boolValue
            End If
            guidValue = Guid.Empty
            ' The helper is called with a Guid variable here, so the value is requested as a Guid,
            ' just as in the APPUSERID block.
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
                CONSTITUENTID = guidValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", boolValue) Then
                HASSPOUSE = boolValue
            End If

            ' AGE is read through the raw field value rather than the typed helper because it may
            ' arrive either as a string or as a boxed number. A missing key, a Nothing field or a
            ' database null all leave AGE untouched, so on a fresh instance it stays Nothing.
            objVal = Nothing
            dfv = Nothing
            ' Worked case: an item without an AGE key makes TryGetValue return False, and the
            ' whole block is skipped. On a fresh instance, AGE then reads Nothing.
            If dfi.TryGetValue("AGE", dfv) Then
                ' TryGetValue can succeed and still hand back Nothing. This guard keeps dfv.Value
                ' from being read on a Nothing reference.
                If (Not (dfv) Is Nothing) Then
                    objVal = dfv.Value
                    ' The DBNull test must stay ahead of the type test. A database null is not a
                    ' String, so without this check it would reach the CType cast below instead of
                    ' being skipped, and AGE would not stay Nothing.
                    If ((Not (objVal) Is Nothing) _
                                AndAlso (objVal IsNot DBNull.Value)) Then
                        ' Both branches assign. Once a usable value is found, AGE is overwritten
                        ' even if it held a value from an earlier load.
                        If (TypeOf objVal Is String) Then
                            ' A string field is passed to
                            ' DataListUtility.DataListStringValueToInt, and its result becomes
                            ' AGE. How text that is not a number is treated is decided inside that
                            ' helper, not here.
                            AGE = DataListUtility.DataListStringValueToInt(CType(objVal, String))
                        Else
                            ' Worked case: a boxed Int32 of 42 is not a String, so it takes this
                            ' branch. The cast yields 42, and AGE becomes 42.
                            AGE = CType(objVal, Int32?)
                        End If
                    End If
                End If
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISALUMNUS", boolValue) Then
                ISALUMNUS = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISSTUDENT", boolValue) Then
                ISSTUDENT = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISFORMERSTUDENT", boolValue) Then
                ISFORMERSTUDENT = boolValue
            End If
            boolValue = False
            ' If this key is added to the form item after it was loaded, nothing here refreshes
            ' the property. Another SetValues call with the new item is needed.
            If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIASTRICT", boolValue) Then
                VALIDSEARCHCRITERIASTRICT = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIARELAXED", boolValue) Then
                VALIDSEARCHCRITERIARELAXED = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONATTRIBUTEDEFINED", boolValue) Then
                EDUCATIONATTRIBUTEDEFINED = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISGROUPMEMBER", boolValue) Then
                ISGROUPMEMBER = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISGROUP", boolValue) Then
                ISGROUP = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("GROUPCANBEDONOR", boolValue) Then
                GROUPCANBEDONOR = boolValue
            End If

            ' CURRENTMEMBERCOUNT is handled the same way as AGE. A missing key, a Nothing field or
            ' a database null leave it as it was, and both strings and numbers assign it.
            objVal = Nothing
            dfv = Nothing
            ' Worked trace: the first load gives "7", so CURRENTMEMBERCOUNT is set from the
            ' converted text. A later load whose field holds DBNull.Value skips the assignment,
            ' and the first result remains.
            If dfi.TryGetValue("CURRENTMEMBERCOUNT", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    objVal = dfv.Value
                    If ((Not (objVal) Is Nothing) _
                                AndAlso (objVal IsNot DBNull.Value)) Then
                        If (TypeOf objVal Is String) Then
                            CURRENTMEMBERCOUNT = DataListUtility.DataListStringValueToInt(CType(objVal, String))
                        Else
                            CURRENTMEMBERCOUNT = CType(objVal, Int32?)
                        End If
                    End If
                End If
            End If

            ' PREVIOUSMEMBERCOUNT follows the same rules as CURRENTMEMBERCOUNT. Keep these two
            ' blocks and the AGE block in step if one of them changes.
            objVal = Nothing
            dfv = Nothing
            If dfi.TryGetValue("PREVIOUSMEMBERCOUNT", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    objVal = dfv.Value
                    If ((Not (objVal) Is Nothing) _
                                AndAlso (objVal IsNot DBNull.Value)) Then
                        If (TypeOf objVal Is String) Then
                            ' Text values use the same DataListUtility conversion as AGE and
                            ' CURRENTMEMBERCOUNT, so string handling stays uniform across all
                            ' three numeric fields.
                            PREVIOUSMEMBERCOUNT = DataListUtility.DataListStringValueToInt(CType(objVal, String))
                        Else
                            PREVIOUSMEMBERCOUNT = CType(objVal, Int32?)
                        End If
                    End If
                End If
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("HASCOMMUNITYDATA", boolValue) Then
                HASCOMMUNITYDATA = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", boolValue) Then
                ISHOUSEHOLD = boolValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("HOUSEHOLDID", guidValue) Then
                HOUSEHOLDID = guidValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("MAPPINGCREDENTIALSEXIST", boolValue) Then
                MAPPINGCREDENTIALSEXIST = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISFACULTY", boolValue) Then
                ISFACULTY = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("HASSTEWARDSHIPPLAN", boolValue) Then
                HASSTEWARDSHIPPLAN = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("DECEASINGOPTIONSSET", boolValue) Then
                DECEASINGOPTIONSSET = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISDISSOLVED", boolValue) Then
                ISDISSOLVED = boolValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSERELATIONSHIPID", guidValue) Then
                SPOUSERELATIONSHIPID = guidValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISPLANNEDGIVER", boolValue) Then
                ISPLANNEDGIVER = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISPATRON", boolValue) Then
                ISPATRON = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISBANK", boolValue) Then
                ISBANK = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("HASIND2ORGRELATIONS", boolValue) Then
                HASIND2ORGRELATIONS = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEE", boolValue) Then
                ISCOMMITTEE = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISGRANTOR", boolValue) Then
                ISGRANTOR = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISSPONSOR", boolValue) Then
                ISSPONSOR = boolValue
            End If
            ' The code is held as a Byte, so only values from 0 to 255 fit. The numbers are not
            ' interpreted in this class.
            sponsorValue = 0
            If dfi.TryGetValueForPropertyAssignment("SPONSORTYPECODE", sponsorValue) Then
                ' Worked case: a found code of 3 leaves sponsorValue at 3, and SPONSORTYPECODE
                ' becomes 3. The Byte widens to Byte? with no change in value.
                SPONSORTYPECODE = sponsorValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEEMEMBER", boolValue) Then
                ISCOMMITTEEMEMBER = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("HASMULTIPLEMGCONDITIONS", boolValue) Then
                HASMULTIPLEMGCONDITIONS = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISCONSTITUENT", boolValue) Then
                ISCONSTITUENT = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("CANBEDONOR", boolValue) Then
                CANBEDONOR = boolValue
            End If
            ' The USER_GRANTED_* values are only what the reply reported for the current user when
            ' the form was loaded. Nothing in any of them means the field was absent, not that the
            ' permission was refused, so callers must choose how to treat Nothing.
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_IND_TO_IND_REL_ADD_FOR_CONSTIT", boolValue) Then
                USER_GRANTED_IND_TO_IND_REL_ADD_FOR_CONSTIT = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITNOTENOTIFICATION_ADD", boolValue) Then
                USER_GRANTED_CONSTITNOTENOTIFICATION_ADD = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITNOTENOTIFICATION_EDIT", boolValue) Then
                USER_GRANTED_CONSTITNOTENOTIFICATION_EDIT = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITNOTE_ADD", boolValue) Then
                USER_GRANTED_CONSTITNOTE_ADD = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITMEDIALINK_ADD", boolValue) Then
                USER_GRANTED_CONSTITMEDIALINK_ADD = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITATTACHMENT_ADD", boolValue) Then
                USER_GRANTED_CONSTITATTACHMENT_ADD = boolValue
            End If
            boolValue = False
            ' The literal key here must match the _2 spelling that the reply uses for this field.
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITNOTE_EDIT_2", boolValue) Then
                USER_GRANTED_CONSTITNOTE_EDIT_2 = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITMEDIALINK_EDIT", boolValue) Then
                USER_GRANTED_CONSTITMEDIALINK_EDIT = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITATTACHMENT_EDIT", boolValue) Then
                USER_GRANTED_CONSTITATTACHMENT_EDIT = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITATTACHMENT_VIEW", boolValue) Then
                USER_GRANTED_CONSTITATTACHMENT_VIEW = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_ADDRESS_GEOCODE", boolValue) Then
                USER_GRANTED_ADDRESS_GEOCODE = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITNOTENOTIFICATION_DELETE", boolValue) Then
                USER_GRANTED_CONSTITNOTENOTIFICATION_DELETE = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITNOTE_DELETE", boolValue) Then
                USER_GRANTED_CONSTITNOTE_DELETE = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITMEDIALINK_DELETE", boolValue) Then
                USER_GRANTED_CONSTITMEDIALINK_DELETE = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITATTACHMENT_DELETE", boolValue) Then
                USER_GRANTED_CONSTITATTACHMENT_DELETE = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_ADDRESS_DELETE_FOR_CONSTIT", boolValue) Then
                USER_GRANTED_ADDRESS_DELETE_FOR_CONSTIT = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITUENT_MAPENTITY", boolValue) Then
                USER_GRANTED_CONSTITUENT_MAPENTITY = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISFORMERSPONSOR", boolValue) Then
                ISFORMERSPONSOR = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("MARRIAGERULESSET", boolValue) Then
                MARRIAGERULESSET = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISADVOCATE", boolValue) Then
                ISADVOCATE = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("HASRECEIVEDFUNDS", boolValue) Then
                HASRECEIVEDFUNDS = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ADDRESSATTRIBUTEDEFINED", boolValue) Then
                ADDRESSATTRIBUTEDEFINED = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISFAFREGISTRANT", boolValue) Then
                ISFAFREGISTRANT = boolValue
            End If
            ' stringValue still holds whatever the NAME lookup put in it. The reset keeps NAME's
            ' value from carrying over into VIEWREVENUETEXTLINKTEXT.
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("VIEWREVENUETEXTLINKTEXT", stringValue) Then
                VIEWREVENUETEXTLINKTEXT = stringValue
            End If
            boolValue = False
            ' This is the final lookup. SetValues then returns with no step that checks how the
            ' loaded values fit together, so any combination the reply sends is kept as is.
            If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITPERSONALINFO_EDIT", boolValue) Then
                USER_GRANTED_CONSTITPERSONALINFO_EDIT = boolValue
            End If
        End Sub

        ''' <summary>
        ''' This is the public entry point for filling an existing instance. It delegates to
        ''' SetValues, so it shares the merge behaviour: fields absent from dataFormItem keep their
        ''' current values.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' SetValues is Friend, so code outside this assembly fills an existing instance only
            ' through this override. The item is passed along unchanged. The reply constructor is
            ' the path that checks for Nothing before reaching SetValues.
            SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
