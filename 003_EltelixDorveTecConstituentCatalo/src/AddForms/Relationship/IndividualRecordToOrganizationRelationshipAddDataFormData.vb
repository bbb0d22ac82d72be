' Holds the field values of the add form that links an individual record to an organization, and
' converts them to and from the DataFormItem name/value container. Data comes in through the
' constructors. The reply-based and DataFormItem-based constructors call SetValues, which copies
' only the keys present in the item and leaves every other field at its current value. Data goes
' out through ToDataFormItem, which builds a fresh item from the current properties, field by
' field. Two nested row classes hold the repeating country lists, which are filled row by row
' while loading. The whole file compiles only when PocketPC is not defined.
#If Not PocketPC Then
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Relationship


''' <summary>
''' Mutable holder with one property per form field plus two public arrays of child rows. It checks
''' no value against another, so any combination set by a caller reaches the saved item unchanged.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute( "BBMetalWeb", "2010.7.1.0" )> Public NotInheritable Class IndividualRecordToOrganizationRelationshipAddDataFormData
   Inherits AddFormData
 

   ''' <summary>
   ''' Leaves every field at its declared default. Every flag starts False and CERTIFICATIONDATA
   ''' starts 0. STARTDATE and ENDDATE start from a fixed converted string. The remaining fields
   ''' keep their type's default, which is Nothing for the strings, the nullable values and both
   ''' arrays.
   ''' </summary>
   Public Sub New
      MyBase.New
   End Sub

#If Not WEBAPI_SDK Then
   ''' <summary>
   ''' Only compiled when WEBAPI_SDK is not defined, so SDK builds have no way to build this object
   ''' straight from a load reply.
   ''' </summary>
   Friend Sub New( ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest )
      MyBase.New
      ' AndAlso short-circuits, so reply.DataFormItem is read only when reply exists. If either is
      ' Nothing, the object keeps its constructor defaults instead of failing.
      If ( (Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing) ) Then Me.SetValues( reply.DataFormItem )
   End Sub

#End If
   ''' <summary>
   ''' A Nothing dfi is tolerated, because SetValues returns at once and the defaults stay in place.
   ''' </summary>
   Public Sub New( ByVal dfi As DataFormItem )
      MyBase.New
      Me.SetValues( dfi )
   End Sub

   ''' <summary>
   ''' Takes the item as XML text rather than as a parsed DataFormItem, and passes it to
   ''' SetValuesFromDataFormItem instead of calling SetValues directly.
   ''' </summary>
   Public Sub New( ByVal dataFormItemXml As String )
      MyBase.New
      Me.SetValuesFromDataFormItem( dataFormItemXml )
   End Sub

''' <summary>
''' SetValues reads this key, but BuildDataFormItemForSave never writes it, so a name set here does
''' not appear in the item produced for saving.
''' </summary>
Private _CONSTITUENTNAME As System.String
Public Property CONSTITUENTNAME() As System.String
   Get
      Return _CONSTITUENTNAME
   End Get
   Set
      _CONSTITUENTNAME = Value
   End Set
End Property

''' <summary>
''' For this and the other Nullable(Of Guid) fields, Nothing means no value has been chosen. On
''' save, an empty Nullable boxes to Nothing, and that Nothing is what SetValueIfNotNull receives
''' for the key.
''' </summary>
Private _RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)
Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of System.Guid)
   Get
      Return _RECIPROCALCONSTITUENTID
   End Get
   Set
      _RECIPROCALCONSTITUENTID = Value
   End Set
End Property

''' <summary>
''' Loaded and saved under the same key as its property name. Nothing here ties it to
''' RECIPROCALCONSTITUENTID or checks that both are set together.
''' </summary>
Private _RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
Public Property RECIPROCALTYPECODEID() As System.Nullable(Of System.Guid)
   Get
      Return _RECIPROCALTYPECODEID
   End Get
   Set
      _RECIPROCALTYPECODEID = Value
   End Set
End Property

''' <summary>
''' Round-trips under its own key, like the other code ID fields. The class does not check it
''' against the reciprocal type.
''' </summary>
Private _RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
Public Property RELATIONSHIPTYPECODEID() As System.Nullable(Of System.Guid)
   Get
      Return _RELATIONSHIPTYPECODEID
   End Get
   Set
      _RELATIONSHIPTYPECODEID = Value
   End Set
End Property

''' <summary>
''' Flags are nullable but start False, so a fresh object carries an explicit False for every flag.
''' SetValues only ever stores True or False in them, so only a caller can make one Nothing.
''' </summary>
Private _ISCONTACT As System.Nullable(Of System.Boolean) = False
Public Property ISCONTACT() As System.Nullable(Of System.Boolean)
   Get
      Return _ISCONTACT
   End Get
   Set
      _ISCONTACT = Value
   End Set
End Property

''' <summary>
''' Kept independent of ISCONTACT. A value of True here with ISCONTACT False is stored and saved as
''' is.
''' </summary>
Private _ISPRIMARYCONTACT As System.Nullable(Of System.Boolean) = False
Public Property ISPRIMARYCONTACT() As System.Nullable(Of System.Boolean)
   Get
      Return _ISPRIMARYCONTACT
   End Get
   Set
      _ISPRIMARYCONTACT = Value
   End Set
End Property

''' <summary>
''' Loaded and saved as a nullable Guid. It stays Nothing on a fresh object, so a save before it is
''' set sends Nothing for this key.
''' </summary>
Private _CONTACTTYPECODEID As System.Nullable(Of System.Guid)
Public Property CONTACTTYPECODEID() As System.Nullable(Of System.Guid)
   Get
      Return _CONTACTTYPECODEID
   End Get
   Set
      _CONTACTTYPECODEID = Value
   End Set
End Property

''' <summary>
''' The start and end dates are independent nullable dates. Nothing here checks that the end comes
''' after the start.
''' </summary>
Private _RELATIONSHIPSTARTDATE As System.Nullable(Of Date)
Public Property RELATIONSHIPSTARTDATE() As System.Nullable(Of Date)
   Get
      Return _RELATIONSHIPSTARTDATE
   End Get
   Set
      _RELATIONSHIPSTARTDATE = Value
   End Set
End Property

Private _RELATIONSHIPENDDATE As System.Nullable(Of Date)
Public Property RELATIONSHIPENDDATE() As System.Nullable(Of Date)
   Get
      Return _RELATIONSHIPENDDATE
   End Get
   Set
      _RELATIONSHIPENDDATE = Value
   End Set
End Property

''' <summary>
''' Plain text that round-trips under the POSITION key. It starts as Nothing.
''' </summary>
Private _POSITION As System.String
Public Property POSITION() As System.String
   Get
      Return _POSITION
   End Get
   Set
      _POSITION = Value
   End Set
End Property

''' <summary>
''' Starts False like the other flags. It is saved on every call to BuildDataFormItemForSave unless
''' a caller has set it to Nothing.
''' </summary>
Private _ISPRIMARYBUSINESS As System.Nullable(Of System.Boolean) = False
Public Property ISPRIMARYBUSINESS() As System.Nullable(Of System.Boolean)
   Get
      Return _ISPRIMARYBUSINESS
   End Get
   Set
      _ISPRIMARYBUSINESS = Value
   End Set
End Property

''' <summary>
''' Starts False. The address fields that follow are loaded and saved whatever this flag holds; no
''' step here looks at the flag.
''' </summary>
Private _ADDADDRESS As System.Nullable(Of System.Boolean) = False
Public Property ADDADDRESS() As System.Nullable(Of System.Boolean)
   Get
      Return _ADDADDRESS
   End Get
   Set
      _ADDADDRESS = Value
   End Set
End Property

''' <summary>
''' Address type, state, country and the other address code IDs follow the same Guid pattern:
''' Nothing until set, and saved under the same key name.
''' </summary>
Private _ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
Public Property ADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
   Get
      Return _ADDRESSTYPECODEID
   End Get
   Set
      _ADDRESSTYPECODEID = Value
   End Set
End Property

''' <summary>
''' Address text is stored as given. No trimming or splitting is done in this class.
''' </summary>
Private _ADDRESSBLOCK As System.String
Public Property ADDRESSBLOCK() As System.String
   Get
      Return _ADDRESSBLOCK
   End Get
   Set
      _ADDRESSBLOCK = Value
   End Set
End Property

Private _CITY As System.String
Public Property CITY() As System.String
   Get
      Return _CITY
   End Get
   Set
      _CITY = Value
   End Set
End Property

Private _STATEID As System.Nullable(Of System.Guid)
Public Property STATEID() As System.Nullable(Of System.Guid)
   Get
      Return _STATEID
   End Get
   Set
      _STATEID = Value
   End Set
End Property

''' <summary>
''' Loaded along a different path from the other strings. SetValues reads the raw field value and
''' applies CStr, so a number arriving here is stored as its text.
''' </summary>
Private _POSTCODE As System.String
Public Property POSTCODE() As System.String
   Get
      Return _POSTCODE
   End Get
   Set
      _POSTCODE = Value
   End Set
End Property

Private _COUNTRYID As System.Nullable(Of System.Guid)
Public Property COUNTRYID() As System.Nullable(Of System.Guid)
   Get
      Return _COUNTRYID
   End Get
   Set
      _COUNTRYID = Value
   End Set
End Property

''' <summary>
''' Starts False. It is saved independently of DONOTMAILREASONCODEID, which may be set or Nothing
''' whatever this holds.
''' </summary>
Private _DONOTMAIL As System.Nullable(Of System.Boolean) = False
Public Property DONOTMAIL() As System.Nullable(Of System.Boolean)
   Get
      Return _DONOTMAIL
   End Get
   Set
      _DONOTMAIL = Value
   End Set
End Property

''' <summary>
''' CART, LOT and DPC are plain strings. Each is loaded with TryGetValueForPropertyAssignment and
''' saved under the key that matches its property name.
''' </summary>
Private _CART As System.String
Public Property CART() As System.String
   Get
      Return _CART
   End Get
   Set
      _CART = Value
   End Set
End Property

Private _LOT As System.String
Public Property LOT() As System.String
   Get
      Return _LOT
   End Get
   Set
      _LOT = Value
   End Set
End Property

Private _DPC As System.String
Public Property DPC() As System.String
   Get
      Return _DPC
   End Get
   Set
      _DPC = Value
   End Set
End Property

''' <summary>
''' Not nullable, and starts as a MonthDay converted from a fixed string, so it always holds a
''' value. On save, its ToStorageString result is sent instead of the MonthDay itself.
''' </summary>
Private _STARTDATE As MonthDay = CType("0000", MonthDay)
Public Property STARTDATE() As MonthDay
   Get
      Return _STARTDATE
   End Get
   Set
      _STARTDATE = Value
   End Set
End Property

''' <summary>
''' Same default and save path as STARTDATE. The two are never compared with each other.
''' </summary>
Private _ENDDATE As MonthDay = CType("0000", MonthDay)
Public Property ENDDATE() As MonthDay
   Get
      Return _ENDDATE
   End Get
   Set
      _ENDDATE = Value
   End Set
End Property

''' <summary>
''' Starts False and round-trips under the PRIMARY key. This is separate from PHONEPRIMARY and
''' EMAILADDRESSPRIMARY.
''' </summary>
Private _PRIMARY As System.Nullable(Of System.Boolean) = False
Public Property PRIMARY() As System.Nullable(Of System.Boolean)
   Get
      Return _PRIMARY
   End Get
   Set
      _PRIMARY = Value
   End Set
End Property

''' <summary>
''' Load-only, like CONSTITUENTNAME. SetValues fills it, but BuildDataFormItemForSave never writes
''' it back.
''' </summary>
Private _SPOUSENAME As System.String
Public Property SPOUSENAME() As System.String
   Get
      Return _SPOUSENAME
   End Get
   Set
      _SPOUSENAME = Value
   End Set
End Property

''' <summary>
''' Starts False. Unlike SPOUSENAME, this flag is included in the item produced for saving.
''' </summary>
Private _UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of System.Boolean) = False
Public Property UPDATEMATCHINGSPOUSEADDRESSES() As System.Nullable(Of System.Boolean)
   Get
      Return _UPDATEMATCHINGSPOUSEADDRESSES
   End Get
   Set
      _UPDATEMATCHINGSPOUSEADDRESSES = Value
   End Set
End Property

''' <summary>
''' Starts False and is saved on every build. Nothing in this class uses it to skip any other field.
''' </summary>
Private _OMITFROMVALIDATION As System.Nullable(Of System.Boolean) = False
Public Property OMITFROMVALIDATION() As System.Nullable(Of System.Boolean)
   Get
      Return _OMITFROMVALIDATION
   End Get
   Set
      _OMITFROMVALIDATION = Value
   End Set
End Property

''' <summary>
''' The county, district and precinct code IDs below all follow the Guid pattern. They are loaded
''' only when the key is present and saved under the same key name.
''' </summary>
Private _COUNTYCODEID As System.Nullable(Of System.Guid)
Public Property COUNTYCODEID() As System.Nullable(Of System.Guid)
   Get
      Return _COUNTYCODEID
   End Get
   Set
      _COUNTYCODEID = Value
   End Set
End Property

Private _CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
Public Property CONGRESSIONALDISTRICTCODEID() As System.Nullable(Of System.Guid)
   Get
      Return _CONGRESSIONALDISTRICTCODEID
   End Get
   Set
      _CONGRESSIONALDISTRICTCODEID = Value
   End Set
End Property

Private _STATEHOUSEDISTRICTCODEID As System.Nullable(Of System.Guid)
Public Property STATEHOUSEDISTRICTCODEID() As System.Nullable(Of System.Guid)
   Get
      Return _STATEHOUSEDISTRICTCODEID
   End Get
   Set
      _STATEHOUSEDISTRICTCODEID = Value
   End Set
End Property

Private _STATESENATEDISTRICTCODEID As System.Nullable(Of System.Guid)
Public Property STATESENATEDISTRICTCODEID() As System.Nullable(Of System.Guid)
   Get
      Return _STATESENATEDISTRICTCODEID
   End Get
   Set
      _STATESENATEDISTRICTCODEID = Value
   End Set
End Property

Private _LOCALPRECINCTCODEID As System.Nullable(Of System.Guid)
Public Property LOCALPRECINCTCODEID() As System.Nullable(Of System.Guid)
   Get
      Return _LOCALPRECINCTCODEID
   End Get
   Set
      _LOCALPRECINCTCODEID = Value
   End Set
End Property

''' <summary>
''' Source code ID for the address. It is separate from PHONEINFOSOURCECODEID and
''' EMAILADDRESSINFOSOURCECODEID, and each one round-trips under its own key.
''' </summary>
Private _INFOSOURCECODEID As System.Nullable(Of System.Guid)
Public Property INFOSOURCECODEID() As System.Nullable(Of System.Guid)
   Get
      Return _INFOSOURCECODEID
   End Get
   Set
      _INFOSOURCECODEID = Value
   End Set
End Property

Private _REGIONCODEID As System.Nullable(Of System.Guid)
Public Property REGIONCODEID() As System.Nullable(Of System.Guid)
   Get
      Return _REGIONCODEID
   End Get
   Set
      _REGIONCODEID = Value
   End Set
End Property

''' <summary>
''' The validation date and message are both loaded and saved, so a value read from the form is sent
''' back unchanged unless a caller replaces it.
''' </summary>
Private _LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)
Public Property LASTVALIDATIONATTEMPTDATE() As System.Nullable(Of Date)
   Get
      Return _LASTVALIDATIONATTEMPTDATE
   End Get
   Set
      _LASTVALIDATIONATTEMPTDATE = Value
   End Set
End Property

Private _VALIDATIONMESSAGE As System.String
Public Property VALIDATIONMESSAGE() As System.String
   Get
      Return _VALIDATIONMESSAGE
   End Get
   Set
      _VALIDATIONMESSAGE = Value
   End Set
End Property

''' <summary>
''' Starts at 0 rather than Nothing, so a fresh object sends 0 for this key. Loading accepts either
''' text, parsed with DataListStringValueToInt, or an already typed integer.
''' </summary>
Private _CERTIFICATIONDATA As System.Nullable(Of Int32) = 0
Public Property CERTIFICATIONDATA() As System.Nullable(Of Int32)
   Get
      Return _CERTIFICATIONDATA
   End Get
   Set
      _CERTIFICATIONDATA = Value
   End Set
End Property

''' <summary>
''' A public field, not a property. It stays Nothing until SetValues finds ZIPLOOKUPCOUNTRIES with a
''' non-Nothing Items value. BuildDataFormItemForSave never writes it back.
''' </summary>
Public ZIPLOOKUPCOUNTRIES As [IndividualRecordToOrganizationRelationshipAddDataFormData].[ZIPLOOKUPCOUNTRIES_DATAITEM]()

''' <summary>
''' Same lifecycle as ZIPLOOKUPCOUNTRIES. It is replaced as a whole array when loaded, and it is
''' left out of the saved item.
''' </summary>
Public VALIDATIONCOUNTRIES As [IndividualRecordToOrganizationRelationshipAddDataFormData].[VALIDATIONCOUNTRIES_DATAITEM]()

''' <summary>
''' Loaded and saved whatever DONOTMAIL holds. The class does not clear it when the flag is False.
''' </summary>
Private _DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
Public Property DONOTMAILREASONCODEID() As System.Nullable(Of System.Guid)
   Get
      Return _DONOTMAILREASONCODEID
   End Get
   Set
      _DONOTMAILREASONCODEID = Value
   End Set
End Property

''' <summary>
''' Round-trips as a nullable Guid. It starts as Nothing.
''' </summary>
Private _JOBCATEGORYCODEID As System.Nullable(Of System.Guid)
Public Property JOBCATEGORYCODEID() As System.Nullable(Of System.Guid)
   Get
      Return _JOBCATEGORYCODEID
   End Get
   Set
      _JOBCATEGORYCODEID = Value
   End Set
End Property

''' <summary>
''' Starts False. REPLACEMENTRELATIONSHIPID is saved whether or not this flag is set.
''' </summary>
Private _REPLACERELATIONSHIP As System.Nullable(Of System.Boolean) = False
Public Property REPLACERELATIONSHIP() As System.Nullable(Of System.Boolean)
   Get
      Return _REPLACERELATIONSHIP
   End Get
   Set
      _REPLACERELATIONSHIP = Value
   End Set
End Property

''' <summary>
''' An independent nullable Guid. Nothing links it to REPLACERELATIONSHIP beyond the two being saved
''' side by side.
''' </summary>
Private _REPLACEMENTRELATIONSHIPID As System.Nullable(Of System.Guid)
Public Property REPLACEMENTRELATIONSHIPID() As System.Nullable(Of System.Guid)
   Get
      Return _REPLACEMENTRELATIONSHIPID
   End Get
   Set
      _REPLACEMENTRELATIONSHIPID = Value
   End Set
End Property

Private _INFOSOURCECOMMENTS As System.String
Public Property INFOSOURCECOMMENTS() As System.String
   Get
      Return _INFOSOURCECOMMENTS
   End Get
   Set
      _INFOSOURCECOMMENTS = Value
   End Set
End Property

Private _COMMENTS As System.String
Public Property COMMENTS() As System.String
   Get
      Return _COMMENTS
   End Get
   Set
      _COMMENTS = Value
   End Set
End Property

''' <summary>
''' Load-only. SetValues reads it from text or from a typed integer, but BuildDataFormItemForSave
''' leaves it out.
''' </summary>
Private _CONSTITUENTTYPE As System.Nullable(Of Int32)
Public Property CONSTITUENTTYPE() As System.Nullable(Of Int32)
   Get
      Return _CONSTITUENTTYPE
   End Get
   Set
      _CONSTITUENTTYPE = Value
   End Set
End Property

''' <summary>
''' Starts False. The phone fields that follow are loaded and saved whatever it holds.
''' </summary>
Private _ADDPHONE As System.Nullable(Of System.Boolean) = False
Public Property ADDPHONE() As System.Nullable(Of System.Boolean)
   Get
      Return _ADDPHONE
   End Get
   Set
      _ADDPHONE = Value
   End Set
End Property

Private _PHONETYPECODEID As System.Nullable(Of System.Guid)
Public Property PHONETYPECODEID() As System.Nullable(Of System.Guid)
   Get
      Return _PHONETYPECODEID
   End Get
   Set
      _PHONETYPECODEID = Value
   End Set
End Property

''' <summary>
''' Kept as text, so any formatting in the number is preserved exactly as loaded or set.
''' </summary>
Private _NUMBER As System.String
Public Property NUMBER() As System.String
   Get
      Return _NUMBER
   End Get
   Set
      _NUMBER = Value
   End Set
End Property

Private _PHONECOUNTRYID As System.Nullable(Of System.Guid)
Public Property PHONECOUNTRYID() As System.Nullable(Of System.Guid)
   Get
      Return _PHONECOUNTRYID
   End Get
   Set
      _PHONECOUNTRYID = Value
   End Set
End Property

''' <summary>
''' On save, ToStorageString is called on this value directly. On load, text goes through
''' DataListStringValueToHourMinute, and any other value is cast to HourMinute.
''' </summary>
Private _PHONESTARTTIME As HourMinute
Public Property PHONESTARTTIME() As HourMinute
   Get
      Return _PHONESTARTTIME
   End Get
   Set
      _PHONESTARTTIME = Value
   End Set
End Property

Private _PHONEENDTIME As HourMinute
Public Property PHONEENDTIME() As HourMinute
   Get
      Return _PHONEENDTIME
   End Get
   Set
      _PHONEENDTIME = Value
   End Set
End Property

''' <summary>
''' Nullable date loaded through a nullable local, so the property takes whatever that local holds
''' after a successful lookup.
''' </summary>
Private _PHONESTARTDATE As System.Nullable(Of Date)
Public Property PHONESTARTDATE() As System.Nullable(Of Date)
   Get
      Return _PHONESTARTDATE
   End Get
   Set
      _PHONESTARTDATE = Value
   End Set
End Property

Private _PHONEPRIMARY As System.Nullable(Of System.Boolean) = False
Public Property PHONEPRIMARY() As System.Nullable(Of System.Boolean)
   Get
      Return _PHONEPRIMARY
   End Get
   Set
      _PHONEPRIMARY = Value
   End Set
End Property

''' <summary>
''' Starts False. It is saved independently of DONOTCALLREASONCODEID.
''' </summary>
Private _DONOTCALL As System.Nullable(Of System.Boolean) = False
Public Property DONOTCALL() As System.Nullable(Of System.Boolean)
   Get
      Return _DONOTCALL
   End Get
   Set
      _DONOTCALL = Value
   End Set
End Property

Private _DONOTCALLREASONCODEID As System.Nullable(Of System.Guid)
Public Property DONOTCALLREASONCODEID() As System.Nullable(Of System.Guid)
   Get
      Return _DONOTCALLREASONCODEID
   End Get
   Set
      _DONOTCALLREASONCODEID = Value
   End Set
End Property

Private _PHONEISCONFIDENTIAL As System.Nullable(Of System.Boolean) = False
Public Property PHONEISCONFIDENTIAL() As System.Nullable(Of System.Boolean)
   Get
      Return _PHONEISCONFIDENTIAL
   End Get
   Set
      _PHONEISCONFIDENTIAL = Value
   End Set
End Property

Private _PHONEINFOSOURCECODEID As System.Nullable(Of System.Guid)
Public Property PHONEINFOSOURCECODEID() As System.Nullable(Of System.Guid)
   Get
      Return _PHONEINFOSOURCECODEID
   End Get
   Set
      _PHONEINFOSOURCECODEID = Value
   End Set
End Property

Private _PHONEINFOSOURCECOMMENTS As System.String
Public Property PHONEINFOSOURCECOMMENTS() As System.String
   Get
      Return _PHONEINFOSOURCECOMMENTS
   End Get
   Set
      _PHONEINFOSOURCECOMMENTS = Value
   End Set
End Property

''' <summary>
''' Starts False. The email fields below are saved regardless of this flag.
''' </summary>
Private _ADDEMAILADDRESS As System.Nullable(Of System.Boolean) = False
Public Property ADDEMAILADDRESS() As System.Nullable(Of System.Boolean)
   Get
      Return _ADDEMAILADDRESS
   End Get
   Set
      _ADDEMAILADDRESS = Value
   End Set
End Property

Private _EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
Public Property EMAILADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
   Get
      Return _EMAILADDRESSTYPECODEID
   End Get
   Set
      _EMAILADDRESSTYPECODEID = Value
   End Set
End Property

''' <summary>
''' Stored as text, exactly as given. No format check happens in this class.
''' </summary>
Private _EMAILADDRESS As System.String
Public Property EMAILADDRESS() As System.String
   Get
      Return _EMAILADDRESS
   End Get
   Set
      _EMAILADDRESS = Value
   End Set
End Property

Private _EMAILADDRESSPRIMARY As System.Nullable(Of System.Boolean) = False
Public Property EMAILADDRESSPRIMARY() As System.Nullable(Of System.Boolean)
   Get
      Return _EMAILADDRESSPRIMARY
   End Get
   Set
      _EMAILADDRESSPRIMARY = Value
   End Set
End Property

Private _DONOTEMAIL As System.Nullable(Of System.Boolean) = False
Public Property DONOTEMAIL() As System.Nullable(Of System.Boolean)
   Get
      Return _DONOTEMAIL
   End Get
   Set
      _DONOTEMAIL = Value
   End Set
End Property

Private _EMAILADDRESSINFOSOURCECODEID As System.Nullable(Of System.Guid)
Public Property EMAILADDRESSINFOSOURCECODEID() As System.Nullable(Of System.Guid)
   Get
      Return _EMAILADDRESSINFOSOURCECODEID
   End Get
   Set
      _EMAILADDRESSINFOSOURCECODEID = Value
   End Set
End Property

Private _EMAILADDRESSINFOSOURCECOMMENTS As System.String
Public Property EMAILADDRESSINFOSOURCECOMMENTS() As System.String
   Get
      Return _EMAILADDRESSINFOSOURCECOMMENTS
   End Get
   Set
      _EMAILADDRESSINFOSOURCECOMMENTS = Value
   End Set
End Property

''' <summary>
''' Load-only, like CONSTITUENTTYPE. It is parsed from text or unboxed from a typed integer, and is
''' never written by BuildDataFormItemForSave.
''' </summary>
Private _RECIPROCALCONSTITUENTTYPE As System.Nullable(Of Int32)
Public Property RECIPROCALCONSTITUENTTYPE() As System.Nullable(Of Int32)
   Get
      Return _RECIPROCALCONSTITUENTTYPE
   End Get
   Set
      _RECIPROCALCONSTITUENTTYPE = Value
   End Set
End Property

''' <summary>
''' Every instance reports the same ID, taken from SpecId of the matching form class. This ties the
''' data to that form definition rather than to any record.
''' </summary>
Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
   Get
      Return IndividualRecordToOrganizationRelationshipAddDataForm.SpecId
   End Get
End Property

''' <summary>
''' Builds a new item on each call from the current property values. Nothing is cached, so later
''' property changes show up in the next call.
''' </summary>
Public Overrides Function ToDataFormItem() As DataFormItem
   Return Me.BuildDataFormItemForSave
End Function

''' <summary>
''' Copies matching keys from dfi into this object. A key absent from dfi is skipped, so that
''' property keeps its earlier value. Calling SetValues twice therefore merges the two items, and
''' the later item wins for the keys it contains. Most fields use TryGetValueForPropertyAssignment
''' with a typed local. Fields that may arrive as text or as a typed value, and the two child lists,
''' read the raw DataFormFieldValue instead.
''' </summary>
Friend Overloads Sub SetValues( ByVal dfi As DataFormItem )
   ' Nothing means there is nothing to load, so the object is left exactly as it was.
   If (dfi Is Nothing) Then
      Return
   End If
   ' falseValue is reset to False before each flag. Because each flag local is a plain Boolean, a
   ' successful lookup always stores True or False, never Nothing.
   Dim falseValue As Boolean
   Dim val As Object = Nothing
   Dim ddfv As DataFormFieldValue = Nothing
   Dim tvCONSTITUENTNAME As [String] = Nothing
   tvCONSTITUENTNAME = Nothing
   ' Every string field follows this pattern. The property is assigned only when the lookup
   ' reports success, so a missing key leaves any earlier text in place.
   If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", tvCONSTITUENTNAME) Then
       Me.CONSTITUENTNAME = tvCONSTITUENTNAME
   End If
   ' The Guid locals are non-nullable, so after a successful lookup the nullable property always
   ' holds a value and never Nothing.
   Dim tvRECIPROCALCONSTITUENTID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", tvRECIPROCALCONSTITUENTID) Then
       Me.RECIPROCALCONSTITUENTID = tvRECIPROCALCONSTITUENTID
   End If
   Dim tvRECIPROCALTYPECODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", tvRECIPROCALTYPECODEID) Then
       Me.RECIPROCALTYPECODEID = tvRECIPROCALTYPECODEID
   End If
   Dim tvRELATIONSHIPTYPECODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", tvRELATIONSHIPTYPECODEID) Then
       Me.RELATIONSHIPTYPECODEID = tvRELATIONSHIPTYPECODEID
   End If
   ' Flag loading: if the key is present the property becomes True or False; if it is absent the
   ' property keeps its previous value, which is False on a fresh object.
   falseValue = False
   Dim tvISCONTACT As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("ISCONTACT", tvISCONTACT) Then
       Me.ISCONTACT = tvISCONTACT
   End If
   falseValue = False
   Dim tvISPRIMARYCONTACT As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", tvISPRIMARYCONTACT) Then
       Me.ISPRIMARYCONTACT = tvISPRIMARYCONTACT
   End If
   Dim tvCONTACTTYPECODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", tvCONTACTTYPECODEID) Then
       Me.CONTACTTYPECODEID = tvCONTACTTYPECODEID
   End If
   ' Unlike the Guid and Boolean locals, this date local is itself nullable. Whatever it holds
   ' after a successful lookup, Nothing included, is copied to the property.
   Dim tvRELATIONSHIPSTARTDATE As System.Nullable(Of System.DateTime)
   If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPSTARTDATE", tvRELATIONSHIPSTARTDATE) Then
       Me.RELATIONSHIPSTARTDATE = tvRELATIONSHIPSTARTDATE
   End If
   Dim tvRELATIONSHIPENDDATE As System.Nullable(Of System.DateTime)
   If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPENDDATE", tvRELATIONSHIPENDDATE) Then
       Me.RELATIONSHIPENDDATE = tvRELATIONSHIPENDDATE
   End If
   Dim tvPOSITION As [String] = Nothing
   tvPOSITION = Nothing
   If dfi.TryGetValueForPropertyAssignment("POSITION", tvPOSITION) Then
       Me.POSITION = tvPOSITION
   End If
   falseValue = False
   Dim tvISPRIMARYBUSINESS As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", tvISPRIMARYBUSINESS) Then
       Me.ISPRIMARYBUSINESS = tvISPRIMARYBUSINESS
   End If
   falseValue = False
   Dim tvADDADDRESS As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("ADDADDRESS", tvADDADDRESS) Then
       Me.ADDADDRESS = tvADDADDRESS
   End If
   Dim tvADDRESSTYPECODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", tvADDRESSTYPECODEID) Then
       Me.ADDRESSTYPECODEID = tvADDRESSTYPECODEID
   End If
   Dim tvADDRESSBLOCK As [String] = Nothing
   tvADDRESSBLOCK = Nothing
   If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", tvADDRESSBLOCK) Then
       Me.ADDRESSBLOCK = tvADDRESSBLOCK
   End If
   Dim tvCITY As [String] = Nothing
   tvCITY = Nothing
   If dfi.TryGetValueForPropertyAssignment("CITY", tvCITY) Then
       Me.CITY = tvCITY
   End If
   Dim tvSTATEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("STATEID", tvSTATEID) Then
       Me.STATEID = tvSTATEID
   End If
   ' val and ddfv are cleared before each raw read, so a value left from an earlier field cannot
   ' be taken for this one. If TryGetValue succeeds but ddfv is Nothing, val stays Nothing and the
   ' field is skipped.
   val = Nothing
   ddfv = Nothing
   Dim dval_POSTCODE As System.String
   If dfi.TryGetValue("POSTCODE", ddfv) Then
       If (Not ddfv Is Nothing) Then
           ' issue with delegates, must assign to local before calling
           val = ddfv.Value
       End If
       ' Both Nothing and DBNull.Value count as no value and leave POSTCODE unchanged. Any other
       ' value goes through CStr, so the integer 2000 becomes the text 2000.
       If ( Not val Is Nothing AndAlso Not val Is DBNull.Value ) Then
           If ( TypeOf ( val ) Is String ) Then
               dval_POSTCODE = CStr(val)
               Me.POSTCODE = dval_POSTCODE
           Else
               dval_POSTCODE = CStr(val)
               Me.POSTCODE = dval_POSTCODE
           End If
       End If
   End If
   Dim tvCOUNTRYID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tvCOUNTRYID) Then
       ' Same Guid pattern as STATEID. Address fields are read in sequence, but none depends on
       ' another having been read.
       Me.COUNTRYID = tvCOUNTRYID
   End If
   falseValue = False
   Dim tvDONOTMAIL As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", tvDONOTMAIL) Then
       Me.DONOTMAIL = tvDONOTMAIL
   End If
   Dim tvCART As [String] = Nothing
   tvCART = Nothing
   If dfi.TryGetValueForPropertyAssignment("CART", tvCART) Then
       Me.CART = tvCART
   End If
   Dim tvLOT As [String] = Nothing
   tvLOT = Nothing
   If dfi.TryGetValueForPropertyAssignment("LOT", tvLOT) Then
       Me.LOT = tvLOT
   End If
   Dim tvDPC As [String] = Nothing
   tvDPC = Nothing
   If dfi.TryGetValueForPropertyAssignment("DPC", tvDPC) Then
       Me.DPC = tvDPC
   End If
   val = Nothing
   ddfv = Nothing
   ' Text is parsed with DataListStringValueToMonthDay. Any other non-null value must already
   ' convert to MonthDay. Otherwise the cast throws and loading stops partway, with the earlier
   ' fields already assigned.
   If dfi.TryGetValue("STARTDATE", ddfv) Then
       If (Not ddfv Is Nothing) Then
           ' issue with delegates, must assign to local before calling
           val = ddfv.Value
       End If
       If ( Not val Is Nothing AndAlso Not val Is DBNull.Value ) Then
           If ( TypeOf ( val ) Is String ) Then
               Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(val,String))
           Else
               Me.STARTDATE = CType(val,MonthDay)
           End If
       End If
   End If
   val = Nothing
   ddfv = Nothing
   ' Same two-way conversion as STARTDATE. A failure here also leaves every field read before it
   ' already set.
   If dfi.TryGetValue("ENDDATE", ddfv) Then
       If (Not ddfv Is Nothing) Then
           ' issue with delegates, must assign to local before calling
           val = ddfv.Value
       End If
       If ( Not val Is Nothing AndAlso Not val Is DBNull.Value ) Then
           If ( TypeOf ( val ) Is String ) Then
               Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(val,String))
           Else
               Me.ENDDATE = CType(val,MonthDay)
           End If
       End If
   End If
   falseValue = False
   Dim tvPRIMARY As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("PRIMARY", tvPRIMARY) Then
       Me.PRIMARY = tvPRIMARY
   End If
   Dim tvSPOUSENAME As [String] = Nothing
   tvSPOUSENAME = Nothing
   If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", tvSPOUSENAME) Then
       Me.SPOUSENAME = tvSPOUSENAME
   End If
   falseValue = False
   Dim tvUPDATEMATCHINGSPOUSEADDRESSES As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", tvUPDATEMATCHINGSPOUSEADDRESSES) Then
       Me.UPDATEMATCHINGSPOUSEADDRESSES = tvUPDATEMATCHINGSPOUSEADDRESSES
   End If
   falseValue = False
   Dim tvOMITFROMVALIDATION As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", tvOMITFROMVALIDATION) Then
       Me.OMITFROMVALIDATION = tvOMITFROMVALIDATION
   End If
   Dim tvCOUNTYCODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", tvCOUNTYCODEID) Then
       Me.COUNTYCODEID = tvCOUNTYCODEID
   End If
   Dim tvCONGRESSIONALDISTRICTCODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", tvCONGRESSIONALDISTRICTCODEID) Then
       Me.CONGRESSIONALDISTRICTCODEID = tvCONGRESSIONALDISTRICTCODEID
   End If
   Dim tvSTATEHOUSEDISTRICTCODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", tvSTATEHOUSEDISTRICTCODEID) Then
       Me.STATEHOUSEDISTRICTCODEID = tvSTATEHOUSEDISTRICTCODEID
   End If
   Dim tvSTATESENATEDISTRICTCODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", tvSTATESENATEDISTRICTCODEID) Then
       Me.STATESENATEDISTRICTCODEID = tvSTATESENATEDISTRICTCODEID
   End If
   Dim tvLOCALPRECINCTCODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", tvLOCALPRECINCTCODEID) Then
       Me.LOCALPRECINCTCODEID = tvLOCALPRECINCTCODEID
   End If
   Dim tvINFOSOURCECODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", tvINFOSOURCECODEID) Then
       Me.INFOSOURCECODEID = tvINFOSOURCECODEID
   End If
   Dim tvREGIONCODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", tvREGIONCODEID) Then
       Me.REGIONCODEID = tvREGIONCODEID
   End If
   Dim tvLASTVALIDATIONATTEMPTDATE As System.Nullable(Of System.DateTime)
   If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", tvLASTVALIDATIONATTEMPTDATE) Then
       Me.LASTVALIDATIONATTEMPTDATE = tvLASTVALIDATIONATTEMPTDATE
   End If
   Dim tvVALIDATIONMESSAGE As [String] = Nothing
   tvVALIDATIONMESSAGE = Nothing
   If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", tvVALIDATIONMESSAGE) Then
       Me.VALIDATIONMESSAGE = tvVALIDATIONMESSAGE
   End If
   val = Nothing
   ddfv = Nothing
   ' Text goes through DataListStringValueToInt. Otherwise DirectCast unboxes the value, which
   ' works only when the boxed value is exactly an Int32, so a boxed Int64 or Decimal makes the
   ' cast throw.
   If dfi.TryGetValue("CERTIFICATIONDATA", ddfv) Then
       If (Not ddfv Is Nothing) Then
           ' issue with delegates, must assign to local before calling
           val = ddfv.Value
       End If
       If ( Not val Is Nothing AndAlso Not val Is DBNull.Value ) Then
           If ( TypeOf ( val ) Is String ) Then
               Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(val,String))
           Else
               Me.CERTIFICATIONDATA = DirectCast(val,System.Nullable(Of Int32))
           End If
       End If
   End If
   val = Nothing
   ddfv = Nothing
   ' Sequence Child Datas
   If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", ddfv) Then
       If (Not ddfv Is Nothing) Then
           ' issue with delegates, must assign to local before calling
           val = ddfv.Value
       End If
       If ( Not val Is Nothing AndAlso Not val Is DBNull.Value ) Then
           val = val.Items
           ' Each element becomes a fresh child row, giving one row per element in the same order.
           ' An empty Items gives an empty array, while an Items of Nothing leaves the previous
           ' array in place.
           If ( val IsNot Nothing ) Then
               Dim tempColl As New System.Collections.Generic.List(Of [IndividualRecordToOrganizationRelationshipAddDataFormData].[ZIPLOOKUPCOUNTRIES_DATAITEM])
               ' The loop variable is typed DataFormItem, so each element is cast as it is read,
               ' and an element of any other type stops the loop with an exception.
               For Each obj As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
                   Dim dai As [IndividualRecordToOrganizationRelationshipAddDataFormData].[ZIPLOOKUPCOUNTRIES_DATAITEM] = New [IndividualRecordToOrganizationRelationshipAddDataFormData].[ZIPLOOKUPCOUNTRIES_DATAITEM]
                   dai.SetValues (obj)
                   tempColl.Add (dai)
               Next
               ' The finished list becomes an array that replaces, rather than extends, any array
               ' held before.
               val = tempColl.ToArray
               Me.ZIPLOOKUPCOUNTRIES = DirectCast(val,[IndividualRecordToOrganizationRelationshipAddDataFormData].[ZIPLOOKUPCOUNTRIES_DATAITEM]())
           End If
       End If
   End If
   val = Nothing
   ddfv = Nothing
   ' Sequence Child Datas
   If dfi.TryGetValue("VALIDATIONCOUNTRIES", ddfv) Then
       If (Not ddfv Is Nothing) Then
           ' issue with delegates, must assign to local before calling
           val = ddfv.Value
       End If
       If ( Not val Is Nothing AndAlso Not val Is DBNull.Value ) Then
           val = val.Items
           If ( val IsNot Nothing ) Then
               Dim tempColl As New System.Collections.Generic.List(Of [IndividualRecordToOrganizationRelationshipAddDataFormData].[VALIDATIONCOUNTRIES_DATAITEM])
               For Each obj As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
                   Dim dai As [IndividualRecordToOrganizationRelationshipAddDataFormData].[VALIDATIONCOUNTRIES_DATAITEM] = New [IndividualRecordToOrganizationRelationshipAddDataFormData].[VALIDATIONCOUNTRIES_DATAITEM]
                   dai.SetValues (obj)
                   tempColl.Add (dai)
               Next
               val = tempColl.ToArray
               Me.VALIDATIONCOUNTRIES = DirectCast(val,[IndividualRecordToOrganizationRelationshipAddDataFormData].[VALIDATIONCOUNTRIES_DATAITEM]())
           End If
       End If
   End If
   ' The reason code ID is read whether or not DONOTMAIL was found or set, so the two can disagree
   ' after a load.
   Dim tvDONOTMAILREASONCODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", tvDONOTMAILREASONCODEID) Then
       Me.DONOTMAILREASONCODEID = tvDONOTMAILREASONCODEID
   End If
   Dim tvJOBCATEGORYCODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("JOBCATEGORYCODEID", tvJOBCATEGORYCODEID) Then
       Me.JOBCATEGORYCODEID = tvJOBCATEGORYCODEID
   End If
   falseValue = False
   Dim tvREPLACERELATIONSHIP As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("REPLACERELATIONSHIP", tvREPLACERELATIONSHIP) Then
       Me.REPLACERELATIONSHIP = tvREPLACERELATIONSHIP
   End If
   Dim tvREPLACEMENTRELATIONSHIPID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("REPLACEMENTRELATIONSHIPID", tvREPLACEMENTRELATIONSHIPID) Then
       Me.REPLACEMENTRELATIONSHIPID = tvREPLACEMENTRELATIONSHIPID
   End If
   ' The comment fields are plain strings that round-trip under their own keys.
   Dim tvINFOSOURCECOMMENTS As [String] = Nothing
   tvINFOSOURCECOMMENTS = Nothing
   If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", tvINFOSOURCECOMMENTS) Then
       Me.INFOSOURCECOMMENTS = tvINFOSOURCECOMMENTS
   End If
   Dim tvCOMMENTS As [String] = Nothing
   tvCOMMENTS = Nothing
   If dfi.TryGetValueForPropertyAssignment("COMMENTS", tvCOMMENTS) Then
       Me.COMMENTS = tvCOMMENTS
   End If
   val = Nothing
   ddfv = Nothing
   ' Same text-or-integer handling as CERTIFICATIONDATA. The value is kept only in memory, because
   ' the save step leaves this key out.
   If dfi.TryGetValue("CONSTITUENTTYPE", ddfv) Then
       If (Not ddfv Is Nothing) Then
           ' issue with delegates, must assign to local before calling
           val = ddfv.Value
       End If
       If ( Not val Is Nothing AndAlso Not val Is DBNull.Value ) Then
           If ( TypeOf ( val ) Is String ) Then
               Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(val,String))
           Else
               Me.CONSTITUENTTYPE = DirectCast(val,System.Nullable(Of Int32))
           End If
       End If
   End If
   ' The phone block below is read in full whatever ADDPHONE holds; the flag does not guard the
   ' other phone keys.
   falseValue = False
   Dim tvADDPHONE As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("ADDPHONE", tvADDPHONE) Then
       Me.ADDPHONE = tvADDPHONE
   End If
   Dim tvPHONETYPECODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", tvPHONETYPECODEID) Then
       Me.PHONETYPECODEID = tvPHONETYPECODEID
   End If
   Dim tvNUMBER As [String] = Nothing
   tvNUMBER = Nothing
   If dfi.TryGetValueForPropertyAssignment("NUMBER", tvNUMBER) Then
       Me.NUMBER = tvNUMBER
   End If
   Dim tvPHONECOUNTRYID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("PHONECOUNTRYID", tvPHONECOUNTRYID) Then
       Me.PHONECOUNTRYID = tvPHONECOUNTRYID
   End If
   val = Nothing
   ddfv = Nothing
   ' Text is parsed with DataListStringValueToHourMinute. Any other non-null value is cast to
   ' HourMinute, and a value of another type throws.
   If dfi.TryGetValue("PHONESTARTTIME", ddfv) Then
       If (Not ddfv Is Nothing) Then
           ' issue with delegates, must assign to local before calling
           val = ddfv.Value
       End If
       If ( Not val Is Nothing AndAlso Not val Is DBNull.Value ) Then
           If ( TypeOf ( val ) Is String ) Then
               Me.PHONESTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(val,String))
           Else
               Me.PHONESTARTTIME = CType(val,HourMinute)
           End If
       End If
   End If
   val = Nothing
   ddfv = Nothing
   ' Same conversion as PHONESTARTTIME. Nothing compares the end time with the start time.
   If dfi.TryGetValue("PHONEENDTIME", ddfv) Then
       If (Not ddfv Is Nothing) Then
           ' issue with delegates, must assign to local before calling
           val = ddfv.Value
       End If
       If ( Not val Is Nothing AndAlso Not val Is DBNull.Value ) Then
           If ( TypeOf ( val ) Is String ) Then
               Me.PHONEENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(val,String))
           Else
               Me.PHONEENDTIME = CType(val,HourMinute)
           End If
       End If
   End If
   Dim tvPHONESTARTDATE As System.Nullable(Of System.DateTime)
   If dfi.TryGetValueForPropertyAssignment("PHONESTARTDATE", tvPHONESTARTDATE) Then
       Me.PHONESTARTDATE = tvPHONESTARTDATE
   End If
   falseValue = False
   Dim tvPHONEPRIMARY As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("PHONEPRIMARY", tvPHONEPRIMARY) Then
       Me.PHONEPRIMARY = tvPHONEPRIMARY
   End If
   falseValue = False
   Dim tvDONOTCALL As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("DONOTCALL", tvDONOTCALL) Then
       Me.DONOTCALL = tvDONOTCALL
   End If
   Dim tvDONOTCALLREASONCODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("DONOTCALLREASONCODEID", tvDONOTCALLREASONCODEID) Then
       Me.DONOTCALLREASONCODEID = tvDONOTCALLREASONCODEID
   End If
   falseValue = False
   Dim tvPHONEISCONFIDENTIAL As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("PHONEISCONFIDENTIAL", tvPHONEISCONFIDENTIAL) Then
       Me.PHONEISCONFIDENTIAL = tvPHONEISCONFIDENTIAL
   End If
   Dim tvPHONEINFOSOURCECODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECODEID", tvPHONEINFOSOURCECODEID) Then
       Me.PHONEINFOSOURCECODEID = tvPHONEINFOSOURCECODEID
   End If
   Dim tvPHONEINFOSOURCECOMMENTS As [String] = Nothing
   tvPHONEINFOSOURCECOMMENTS = Nothing
   If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECOMMENTS", tvPHONEINFOSOURCECOMMENTS) Then
       Me.PHONEINFOSOURCECOMMENTS = tvPHONEINFOSOURCECOMMENTS
   End If
   ' The email block is read in full regardless of ADDEMAILADDRESS, just as the phone block
   ' ignores ADDPHONE.
   falseValue = False
   Dim tvADDEMAILADDRESS As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("ADDEMAILADDRESS", tvADDEMAILADDRESS) Then
       Me.ADDEMAILADDRESS = tvADDEMAILADDRESS
   End If
   Dim tvEMAILADDRESSTYPECODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", tvEMAILADDRESSTYPECODEID) Then
       Me.EMAILADDRESSTYPECODEID = tvEMAILADDRESSTYPECODEID
   End If
   Dim tvEMAILADDRESS As [String] = Nothing
   tvEMAILADDRESS = Nothing
   If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", tvEMAILADDRESS) Then
       Me.EMAILADDRESS = tvEMAILADDRESS
   End If
   falseValue = False
   Dim tvEMAILADDRESSPRIMARY As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSPRIMARY", tvEMAILADDRESSPRIMARY) Then
       Me.EMAILADDRESSPRIMARY = tvEMAILADDRESSPRIMARY
   End If
   falseValue = False
   Dim tvDONOTEMAIL As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", tvDONOTEMAIL) Then
       Me.DONOTEMAIL = tvDONOTEMAIL
   End If
   Dim tvEMAILADDRESSINFOSOURCECODEID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECODEID", tvEMAILADDRESSINFOSOURCECODEID) Then
       Me.EMAILADDRESSINFOSOURCECODEID = tvEMAILADDRESSINFOSOURCECODEID
   End If
   Dim tvEMAILADDRESSINFOSOURCECOMMENTS As [String] = Nothing
   tvEMAILADDRESSINFOSOURCECOMMENTS = Nothing
   If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECOMMENTS", tvEMAILADDRESSINFOSOURCECOMMENTS) Then
       Me.EMAILADDRESSINFOSOURCECOMMENTS = tvEMAILADDRESSINFOSOURCECOMMENTS
   End If
   val = Nothing
   ddfv = Nothing
   ' Same text-or-integer handling as CONSTITUENTTYPE, and likewise load-only.
   If dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", ddfv) Then
       If (Not ddfv Is Nothing) Then
           ' issue with delegates, must assign to local before calling
           val = ddfv.Value
       End If
       If ( Not val Is Nothing AndAlso Not val Is DBNull.Value ) Then
           If ( TypeOf ( val ) Is String ) Then
               Me.RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(val,String))
           Else
               Me.RECIPROCALCONSTITUENTTYPE = DirectCast(val,System.Nullable(Of Int32))
           End If
       End If
   End If
   val = Nothing
   ddfv = Nothing
End Sub

''' <summary>
''' Starts from an empty item and adds the fields one by one, so the item holds only the keys named
''' here. CONSTITUENTNAME, SPOUSENAME, CONSTITUENTTYPE, RECIPROCALCONSTITUENTTYPE and both country
''' arrays are loaded by SetValues but never added here.
''' </summary>
Private Function BuildDataFormItemForSave() As DataFormItem
   Dim dfi As DataFormItem = New DataFormItem()
   Dim value As Object = Nothing
   ' For example, when RECIPROCALCONSTITUENTID is unset, value becomes Nothing and is handed to
   ' SetValueIfNotNull as Nothing. When it is set, the Guid is boxed and passed under the same key
   ' used when loading.
   value = Me.RECIPROCALCONSTITUENTID
   dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", value)
   value = Me.RECIPROCALTYPECODEID
   dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", value)
   value = Me.RELATIONSHIPTYPECODEID
   dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", value)
   ' Flags start False, so unless a caller set one to Nothing, each reaches SetValueIfNotNull as a
   ' real Boolean on every save.
   value = Me.ISCONTACT
   dfi.SetValueIfNotNull("ISCONTACT", value)
   value = Me.ISPRIMARYCONTACT
   dfi.SetValueIfNotNull("ISPRIMARYCONTACT", value)
   value = Me.CONTACTTYPECODEID
   dfi.SetValueIfNotNull("CONTACTTYPECODEID", value)
   value = Me.RELATIONSHIPSTARTDATE
   dfi.SetValueIfNotNull("RELATIONSHIPSTARTDATE", value)
   value = Me.RELATIONSHIPENDDATE
   dfi.SetValueIfNotNull("RELATIONSHIPENDDATE", value)
   value = Me.POSITION
   dfi.SetValueIfNotNull("POSITION", value)
   value = Me.ISPRIMARYBUSINESS
   dfi.SetValueIfNotNull("ISPRIMARYBUSINESS", value)
   value = Me.ADDADDRESS
   dfi.SetValueIfNotNull("ADDADDRESS", value)
   value = Me.ADDRESSTYPECODEID
   dfi.SetValueIfNotNull("ADDRESSTYPECODEID", value)
   value = Me.ADDRESSBLOCK
   dfi.SetValueIfNotNull("ADDRESSBLOCK", value)
   value = Me.CITY
   dfi.SetValueIfNotNull("CITY", value)
   value = Me.STATEID
   dfi.SetValueIfNotNull("STATEID", value)
   ' POSTCODE is sent as the string it holds, whatever type it was converted from while loading.
   value = Me.POSTCODE
   dfi.SetValueIfNotNull("POSTCODE", value)
   value = Me.COUNTRYID
   dfi.SetValueIfNotNull("COUNTRYID", value)
   value = Me.DONOTMAIL
   dfi.SetValueIfNotNull("DONOTMAIL", value)
   value = Me.CART
   dfi.SetValueIfNotNull("CART", value)
   value = Me.LOT
   dfi.SetValueIfNotNull("LOT", value)
   value = Me.DPC
   dfi.SetValueIfNotNull("DPC", value)
   ' STARTDATE is sent as the ToStorageString text rather than as a MonthDay, matching the text
   ' form that SetValues can parse back.
   value = Me.STARTDATE.ToStorageString()
   dfi.SetValueIfNotNull("STARTDATE", value)
   value = Me.ENDDATE.ToStorageString()
   dfi.SetValueIfNotNull("ENDDATE", value)
   value = Me.PRIMARY
   dfi.SetValueIfNotNull("PRIMARY", value)
   value = Me.UPDATEMATCHINGSPOUSEADDRESSES
   dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", value)
   value = Me.OMITFROMVALIDATION
   dfi.SetValueIfNotNull("OMITFROMVALIDATION", value)
   value = Me.COUNTYCODEID
   dfi.SetValueIfNotNull("COUNTYCODEID", value)
   value = Me.CONGRESSIONALDISTRICTCODEID
   dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", value)
   value = Me.STATEHOUSEDISTRICTCODEID
   dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", value)
   value = Me.STATESENATEDISTRICTCODEID
   dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", value)
   value = Me.LOCALPRECINCTCODEID
   dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", value)
   value = Me.INFOSOURCECODEID
   dfi.SetValueIfNotNull("INFOSOURCECODEID", value)
   value = Me.REGIONCODEID
   dfi.SetValueIfNotNull("REGIONCODEID", value)
   value = Me.LASTVALIDATIONATTEMPTDATE
   dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", value)
   value = Me.VALIDATIONMESSAGE
   dfi.SetValueIfNotNull("VALIDATIONMESSAGE", value)
   ' CERTIFICATIONDATA defaults to 0, so a fresh object sends 0 here unless a caller set it to
   ' Nothing.
   value = Me.CERTIFICATIONDATA
   dfi.SetValueIfNotNull("CERTIFICATIONDATA", value)
   value = Me.DONOTMAILREASONCODEID
   dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", value)
   value = Me.JOBCATEGORYCODEID
   dfi.SetValueIfNotNull("JOBCATEGORYCODEID", value)
   value = Me.REPLACERELATIONSHIP
   dfi.SetValueIfNotNull("REPLACERELATIONSHIP", value)
   value = Me.REPLACEMENTRELATIONSHIPID
   dfi.SetValueIfNotNull("REPLACEMENTRELATIONSHIPID", value)
   value = Me.INFOSOURCECOMMENTS
   dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", value)
   value = Me.COMMENTS
   dfi.SetValueIfNotNull("COMMENTS", value)
   value = Me.ADDPHONE
   dfi.SetValueIfNotNull("ADDPHONE", value)
   value = Me.PHONETYPECODEID
   dfi.SetValueIfNotNull("PHONETYPECODEID", value)
   value = Me.NUMBER
   dfi.SetValueIfNotNull("NUMBER", value)
   value = Me.PHONECOUNTRYID
   dfi.SetValueIfNotNull("PHONECOUNTRYID", value)
   ' Both phone times are sent as ToStorageString text, the form that SetValues parses with
   ' DataListStringValueToHourMinute.
   value = Me.PHONESTARTTIME.ToStorageString()
   dfi.SetValueIfNotNull("PHONESTARTTIME", value)
   value = Me.PHONEENDTIME.ToStorageString()
   dfi.SetValueIfNotNull("PHONEENDTIME", value)
   value = Me.PHONESTARTDATE
   dfi.SetValueIfNotNull("PHONESTARTDATE", value)
   value = Me.PHONEPRIMARY
   dfi.SetValueIfNotNull("PHONEPRIMARY", value)
   value = Me.DONOTCALL
   dfi.SetValueIfNotNull("DONOTCALL", value)
   value = Me.DONOTCALLREASONCODEID
   dfi.SetValueIfNotNull("DONOTCALLREASONCODEID", value)
   value = Me.PHONEISCONFIDENTIAL
   dfi.SetValueIfNotNull("PHONEISCONFIDENTIAL", value)
   value = Me.PHONEINFOSOURCECODEID
   dfi.SetValueIfNotNull("PHONEINFOSOURCECODEID", value)
   value = Me.PHONEINFOSOURCECOMMENTS
   dfi.SetValueIfNotNull("PHONEINFOSOURCECOMMENTS", value)
   value = Me.ADDEMAILADDRESS
   dfi.SetValueIfNotNull("ADDEMAILADDRESS", value)
   value = Me.EMAILADDRESSTYPECODEID
   dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", value)
   value = Me.EMAILADDRESS
   dfi.SetValueIfNotNull("EMAILADDRESS", value)
   value = Me.EMAILADDRESSPRIMARY
   dfi.SetValueIfNotNull("EMAILADDRESSPRIMARY", value)
   value = Me.DONOTEMAIL
   dfi.SetValueIfNotNull("DONOTEMAIL", value)
   value = Me.EMAILADDRESSINFOSOURCECODEID
   dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECODEID", value)
   value = Me.EMAILADDRESSINFOSOURCECOMMENTS
   dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECOMMENTS", value)
   ' The returned item is new, and this object keeps no reference to it.
   Return dfi
End Function

''' <summary>
''' Adds nothing beyond SetValues. A Nothing item is ignored, and keys absent from the item leave
''' the current values untouched.
''' </summary>
Public Overrides Sub SetValuesFromDataFormItem( ByVal dataFormItem As DataFormItem )
   Me.SetValues(dataFormItem)
   Return
End Sub

   ''' <summary>
   ''' One row of the ZIPLOOKUPCOUNTRIES list, pairing a country ID with a country name. The parent
   ''' creates and fills these rows in its SetValues loop.
   ''' </summary>
   Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM
   Public Sub New
      MyBase.New
   End Sub
   Private _COUNTRYID As System.Nullable(Of System.Guid)
Public Property COUNTRYID() As System.Nullable(Of System.Guid)
   Get
      Return _COUNTRYID
   End Get
   Set
      _COUNTRYID = Value
   End Set
End Property
   Private _COUNTRYNAME As System.String
Public Property COUNTRYNAME() As System.String
   Get
      Return _COUNTRYNAME
   End Get
   Set
      _COUNTRYNAME = Value
   End Set
End Property
 
''' <summary>
''' Uses the same lookup pattern as the parent, but has no Nothing check on dfi, so callers must
''' pass a real item. A key missing from dfi leaves that property unchanged, which is Nothing on a
''' new row.
''' </summary>
Friend Sub SetValues( ByVal dfi As DataFormItem ) 
   Dim val As Object = Nothing
   Dim ddfv As DataFormFieldValue = Nothing
   Dim tvCOUNTRYID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tvCOUNTRYID) Then
       Me.COUNTRYID = tvCOUNTRYID
   End If
   Dim tvCOUNTRYNAME As [String] = Nothing
   tvCOUNTRYNAME = Nothing
   If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", tvCOUNTRYNAME) Then
       Me.COUNTRYNAME = tvCOUNTRYNAME
   End If
   Return
End Sub
   
''' <summary>
''' Builds a row item from the two fields. The parent's BuildDataFormItemForSave does not call it,
''' so rows are not part of the parent's saved item.
''' </summary>
Friend Function BuildDataFormItemForSave() As DataFormItem
   Dim dfi As DataFormItem = New DataFormItem()
   Dim value As Object = Nothing
   value = Me.COUNTRYID
   dfi.SetValueIfNotNull("COUNTRYID", value)
   value = Me.COUNTRYNAME
   dfi.SetValueIfNotNull("COUNTRYNAME", value)
   Return dfi
End Function
End Class

   ''' <summary>
   ''' One row of the VALIDATIONCOUNTRIES list, pairing a country ID with a BROWSABLE flag. It is
   ''' filled by the parent's SetValues loop.
   ''' </summary>
   Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM
   Public Sub New
      MyBase.New
   End Sub
   Private _COUNTRYID As System.Nullable(Of System.Guid)
Public Property COUNTRYID() As System.Nullable(Of System.Guid)
   Get
      Return _COUNTRYID
   End Get
   Set
      _COUNTRYID = Value
   End Set
End Property
   ''' <summary>
   ''' Unlike the parent's flags, BROWSABLE has no initializer and starts as Nothing. It becomes
   ''' True or False only once SetValues finds the key.
   ''' </summary>
   Private _BROWSABLE As System.Nullable(Of System.Boolean)
Public Property BROWSABLE() As System.Nullable(Of System.Boolean)
   Get
      Return _BROWSABLE
   End Get
   Set
      _BROWSABLE = Value
   End Set
End Property
 
''' <summary>
''' The Boolean local starts False, so a successful lookup always stores True or False in BROWSABLE.
''' There is no Nothing check on dfi.
''' </summary>
Friend Sub SetValues( ByVal dfi As DataFormItem ) 
   Dim falseValue As Boolean
   Dim val As Object = Nothing
   Dim ddfv As DataFormFieldValue = Nothing
   Dim tvCOUNTRYID As System.Guid = System.Guid.Empty
   If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tvCOUNTRYID) Then
       Me.COUNTRYID = tvCOUNTRYID
   End If
   falseValue = False
   Dim tvBROWSABLE As Boolean = falseValue
   If dfi.TryGetValueForPropertyAssignment("BROWSABLE", tvBROWSABLE) Then
       Me.BROWSABLE = tvBROWSABLE
   End If
   Return
End Sub
   
''' <summary>
''' On a row where neither key was loaded, both fields are Nothing, so SetValueIfNotNull receives
''' Nothing for COUNTRYID and for BROWSABLE.
''' </summary>
Friend Function BuildDataFormItemForSave() As DataFormItem
   Dim dfi As DataFormItem = New DataFormItem()
   Dim value As Object = Nothing
   value = Me.COUNTRYID
   dfi.SetValueIfNotNull("COUNTRYID", value)
   value = Me.BROWSABLE
   dfi.SetValueIfNotNull("BROWSABLE", value)
   Return dfi
End Function
End Class
End Class



End Namespace
#End If
