' Maps the fields of the individual-to-organization relationship add form between typed properties
' and a name-keyed DataFormItem, in both directions. Loading runs through one of the constructors
' or SetValuesFromDataFormItem into SetValues, which copies each field found in the item into its
' property and leaves the initializer default on any field that is absent. Callers then read or
' change the properties, and ToDataFormItem calls BuildDataFormItemForSave to write them back
' under the same field names. Two nested row classes hold the entries of the ZIPLOOKUPCOUNTRIES
' and VALIDATIONCOUNTRIES collection fields. DataFormInstanceID ties each instance to the spec ID
' of RelationshipIndividualToOrganizationAddForm2, so the form data and the form spec must stay in
' step whenever a field is added or renamed.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Relationship

  ''' <summary>
  ''' Summary of RelationshipIndividualToOrganizationAddForm2.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class RelationshipIndividualToOrganizationAddForm2Data
    Inherits AddFormData

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Builds the object from a load reply and fills it only when the reply carries an item, so a
    ''' failed or empty load gives an object that still holds its initializer defaults. The request
    ''' argument is not read here.
    ''' </summary>
    Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
      ' OrElse short-circuits, so reply.DataFormItem is read only after reply is known to be
      ' non-Nothing, and a Nothing reply can't raise a NullReferenceException.
      If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then
        Return
      End If
      ' Hands over to the shared field mapping, so this constructor loads exactly the same fields
      ' as the DataFormItem constructor and the SetValuesFromDataFormItem override.
      SetValues(reply.DataFormItem)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New(dfi As DataFormItem)
      ' A Nothing item is accepted here, because SetValues returns at once on Nothing and leaves
      ' every default in place.
      SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New(dataFormItemXml As String)
      ' Passes the raw XML text to the String-taking SetValuesFromDataFormItem overload rather
      ' than parsing it in this class. The DataFormItem override further down then routes the
      ' parsed item through SetValues.
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Loaded by SetValues but never written by BuildDataFormItemForSave, so changing it has no
    ''' effect on the item that is saved.
    ''' </summary>
    Private _CONSTITUENTNAME As String
    Public Property CONSTITUENTNAME() As String
      Get
        Return _CONSTITUENTNAME
      End Get
      Set(val As String)
        _CONSTITUENTNAME = val
      End Set
    End Property

    ''' <summary>
    ''' The Guid? properties start with no value, and BuildDataFormItemForSave leaves them out of
    ''' the saved item until they are assigned. After a load that found the field, they hold
    ''' whatever Guid the item supplied.
    ''' </summary>
    Private _RECIPROCALCONSTITUENTID As Guid?
    Public Property RECIPROCALCONSTITUENTID() As Guid?
      Get
        Return _RECIPROCALCONSTITUENTID
      End Get
      Set(val As Guid?)
        _RECIPROCALCONSTITUENTID = val
      End Set
    End Property

    Private _RECIPROCALTYPECODEID As Guid?
    Public Property RECIPROCALTYPECODEID() As Guid?
      Get
        Return _RECIPROCALTYPECODEID
      End Get
      Set(val As Guid?)
        _RECIPROCALTYPECODEID = val
      End Set
    End Property

    Private _RELATIONSHIPTYPECODEID As Guid?
    Public Property RELATIONSHIPTYPECODEID() As Guid?
      Get
        Return _RELATIONSHIPTYPECODEID
      End Get
      Set(val As Guid?)
        _RELATIONSHIPTYPECODEID = val
      End Set
    End Property

    ''' <summary>
    ''' The Boolean? fields start as False rather than Nothing, so they are written on save as False
    ''' even when the form never set them. Only an explicit assignment of Nothing keeps them out of
    ''' the saved item.
    ''' </summary>
    Private _ISCONTACT As Boolean? = False
    Public Property ISCONTACT() As Boolean?
      Get
        Return _ISCONTACT
      End Get
      Set(val As Boolean?)
        _ISCONTACT = val
      End Set
    End Property

    Private _ISPRIMARYCONTACT As Boolean? = False
    Public Property ISPRIMARYCONTACT() As Boolean?
      Get
        Return _ISPRIMARYCONTACT
      End Get
      Set(val As Boolean?)
        _ISPRIMARYCONTACT = val
      End Set
    End Property

    Private _CONTACTTYPECODEID As Guid?
    Public Property CONTACTTYPECODEID() As Guid?
      Get
        Return _CONTACTTYPECODEID
      End Get
      Set(val As Guid?)
        _CONTACTTYPECODEID = val
      End Set
    End Property

    ''' <summary>
    ''' The DateTime? fields have no initializer, so they begin empty and are omitted from the saved
    ''' item until a value is assigned or loaded.
    ''' </summary>
    Private _RELATIONSHIPSTARTDATE As DateTime?
    Public Property RELATIONSHIPSTARTDATE() As DateTime?
      Get
        Return _RELATIONSHIPSTARTDATE
      End Get
      Set(val As DateTime?)
        _RELATIONSHIPSTARTDATE = val
      End Set
    End Property

    Private _RELATIONSHIPENDDATE As DateTime?
    Public Property RELATIONSHIPENDDATE() As DateTime?
      Get
        Return _RELATIONSHIPENDDATE
      End Get
      Set(val As DateTime?)
        _RELATIONSHIPENDDATE = val
      End Set
    End Property

    Private _POSITION As String
    Public Property POSITION() As String
      Get
        Return _POSITION
      End Get
      Set(val As String)
        _POSITION = val
      End Set
    End Property

    Private _ISPRIMARYBUSINESS As Boolean? = False
    Public Property ISPRIMARYBUSINESS() As Boolean?
      Get
        Return _ISPRIMARYBUSINESS
      End Get
      Set(val As Boolean?)
        _ISPRIMARYBUSINESS = val
      End Set
    End Property

    Private _ISMATCHINGGIFTRELATIONSHIP As Boolean? = False
    Public Property ISMATCHINGGIFTRELATIONSHIP() As Boolean?
      Get
        Return _ISMATCHINGGIFTRELATIONSHIP
      End Get
      Set(val As Boolean?)
        _ISMATCHINGGIFTRELATIONSHIP = val
      End Set
    End Property

    Private _ADDADDRESS As Boolean? = False
    Public Property ADDADDRESS() As Boolean?
      Get
        Return _ADDADDRESS
      End Get
      Set(val As Boolean?)
        _ADDADDRESS = val
      End Set
    End Property

    Private _ADDRESSTYPECODEID As Guid?
    Public Property ADDRESSTYPECODEID() As Guid?
      Get
        Return _ADDRESSTYPECODEID
      End Get
      Set(val As Guid?)
        _ADDRESSTYPECODEID = val
      End Set
    End Property

    Private _ADDRESSBLOCK As String
    Public Property ADDRESSBLOCK() As String
      Get
        Return _ADDRESSBLOCK
      End Get
      Set(val As String)
        _ADDRESSBLOCK = val
      End Set
    End Property

    Private _CITY As String
    Public Property CITY() As String
      Get
        Return _CITY
      End Get
      Set(val As String)
        _CITY = val
      End Set
    End Property

    Private _STATEID As Guid?
    Public Property STATEID() As Guid?
      Get
        Return _STATEID
      End Get
      Set(val As Guid?)
        _STATEID = val
      End Set
    End Property

    ''' <summary>
    ''' POSTCODE is not loaded through the typed helper like the other strings. SetValues reads its
    ''' raw field value and skips it when that value is Nothing or DBNull.
    ''' </summary>
    Private _POSTCODE As String
    Public Property POSTCODE() As String
      Get
        Return _POSTCODE
      End Get
      Set(val As String)
        _POSTCODE = val
      End Set
    End Property

    Private _COUNTRYID As Guid?
    Public Property COUNTRYID() As Guid?
      Get
        Return _COUNTRYID
      End Get
      Set(val As Guid?)
        _COUNTRYID = val
      End Set
    End Property

    Private _DONOTMAIL As Boolean? = False
    Public Property DONOTMAIL() As Boolean?
      Get
        Return _DONOTMAIL
      End Get
      Set(val As Boolean?)
        _DONOTMAIL = val
      End Set
    End Property

    Private _CART As String
    Public Property CART() As String
      Get
        Return _CART
      End Get
      Set(val As String)
        _CART = val
      End Set
    End Property

    Private _LOT As String
    Public Property LOT() As String
      Get
        Return _LOT
      End Get
      Set(val As String)
        _LOT = val
      End Set
    End Property

    Private _DPC As String
    Public Property DPC() As String
      Get
        Return _DPC
      End Get
      Set(val As String)
        _DPC = val
      End Set
    End Property

    ''' <summary>
    ''' Starts as the MonthDay that the string "0000" converts to. Because BuildDataFormItemForSave
    ''' always calls ToStorageString on this field, that converted value is what gets written when
    ''' the form never sets a start date.
    ''' </summary>
    Private _STARTDATE As MonthDay = CType("0000", MonthDay)
    Public Property STARTDATE() As MonthDay
      Get
        Return _STARTDATE
      End Get
      Set(val As MonthDay)
        _STARTDATE = val
      End Set
    End Property

    ''' <summary>
    ''' Same initializer as STARTDATE, so an unset end date is saved as the storage string of the
    ''' converted "0000" value.
    ''' </summary>
    Private _ENDDATE As MonthDay = CType("0000", MonthDay)
    Public Property ENDDATE() As MonthDay
      Get
        Return _ENDDATE
      End Get
      Set(val As MonthDay)
        _ENDDATE = val
      End Set
    End Property

    Private _PRIMARY As Boolean? = False
    Public Property [PRIMARY]() As Boolean?
      Get
        Return _PRIMARY
      End Get
      Set(val As Boolean?)
        _PRIMARY = val
      End Set
    End Property

    ''' <summary>
    ''' Like CONSTITUENTNAME, this is read on load but left out of BuildDataFormItemForSave, so
    ''' edits to it are not saved.
    ''' </summary>
    Private _SPOUSENAME As String
    Public Property SPOUSENAME() As String
      Get
        Return _SPOUSENAME
      End Get
      Set(val As String)
        _SPOUSENAME = val
      End Set
    End Property

    Private _UPDATEMATCHINGSPOUSEADDRESSES As Boolean? = False
    Public Property UPDATEMATCHINGSPOUSEADDRESSES() As Boolean?
      Get
        Return _UPDATEMATCHINGSPOUSEADDRESSES
      End Get
      Set(val As Boolean?)
        _UPDATEMATCHINGSPOUSEADDRESSES = val
      End Set
    End Property

    Private _OMITFROMVALIDATION As Boolean? = False
    Public Property OMITFROMVALIDATION() As Boolean?
      Get
        Return _OMITFROMVALIDATION
      End Get
      Set(val As Boolean?)
        _OMITFROMVALIDATION = val
      End Set
    End Property

    Private _COUNTYCODEID As Guid?
    Public Property COUNTYCODEID() As Guid?
      Get
        Return _COUNTYCODEID
      End Get
      Set(val As Guid?)
        _COUNTYCODEID = val
      End Set
    End Property

    Private _CONGRESSIONALDISTRICTCODEID As Guid?
    Public Property CONGRESSIONALDISTRICTCODEID() As Guid?
      Get
        Return _CONGRESSIONALDISTRICTCODEID
      End Get
      Set(val As Guid?)
        _CONGRESSIONALDISTRICTCODEID = val
      End Set
    End Property

    Private _STATEHOUSEDISTRICTCODEID As Guid?
    Public Property STATEHOUSEDISTRICTCODEID() As Guid?
      Get
        Return _STATEHOUSEDISTRICTCODEID
      End Get
      Set(val As Guid?)
        _STATEHOUSEDISTRICTCODEID = val
      End Set
    End Property

    Private _STATESENATEDISTRICTCODEID As Guid?
    Public Property STATESENATEDISTRICTCODEID() As Guid?
      Get
        Return _STATESENATEDISTRICTCODEID
      End Get
      Set(val As Guid?)
        _STATESENATEDISTRICTCODEID = val
      End Set
    End Property

    Private _LOCALPRECINCTCODEID As Guid?
    Public Property LOCALPRECINCTCODEID() As Guid?
      Get
        Return _LOCALPRECINCTCODEID
      End Get
      Set(val As Guid?)
        _LOCALPRECINCTCODEID = val
      End Set
    End Property

    Private _INFOSOURCECODEID As Guid?
    Public Property INFOSOURCECODEID() As Guid?
      Get
        Return _INFOSOURCECODEID
      End Get
      Set(val As Guid?)
        _INFOSOURCECODEID = val
      End Set
    End Property

    Private _REGIONCODEID As Guid?
    Public Property REGIONCODEID() As Guid?
      Get
        Return _REGIONCODEID
      End Get
      Set(val As Guid?)
        _REGIONCODEID = val
      End Set
    End Property

    Private _LASTVALIDATIONATTEMPTDATE As DateTime?
    Public Property LASTVALIDATIONATTEMPTDATE() As DateTime?
      Get
        Return _LASTVALIDATIONATTEMPTDATE
      End Get
      Set(val As DateTime?)
        _LASTVALIDATIONATTEMPTDATE = val
      End Set
    End Property

    Private _VALIDATIONMESSAGE As String
    Public Property VALIDATIONMESSAGE() As String
      Get
        Return _VALIDATIONMESSAGE
      End Get
      Set(val As String)
        _VALIDATIONMESSAGE = val
      End Set
    End Property

    ''' <summary>
    ''' Starts at 0 instead of Nothing, so CERTIFICATIONDATA is written as 0 on save unless it is
    ''' replaced or cleared. On load, string values are converted with DataListStringValueToInt.
    ''' </summary>
    Private _CERTIFICATIONDATA As Integer? = 0
    Public Property CERTIFICATIONDATA() As Integer?
      Get
        Return _CERTIFICATIONDATA
      End Get
      Set(val As Integer?)
        _CERTIFICATIONDATA = val
      End Set
    End Property

    ''' <summary>
    ''' A public array field rather than a property. It stays Nothing unless SetValues finds the
    ''' ZIPLOOKUPCOUNTRIES field with a non-Nothing Items list, and BuildDataFormItemForSave never
    ''' writes it.
    ''' </summary>
    Public ZIPLOOKUPCOUNTRIES() As ZIPLOOKUPCOUNTRIES_DATAITEM

    ''' <summary>
    ''' Filled by SetValues in the same way as ZIPLOOKUPCOUNTRIES, from VALIDATIONCOUNTRIES rows,
    ''' and likewise never included in the saved item.
    ''' </summary>
    Public VALIDATIONCOUNTRIES() As VALIDATIONCOUNTRIES_DATAITEM

    Private _DONOTMAILREASONCODEID As Guid?
    Public Property DONOTMAILREASONCODEID() As Guid?
      Get
        Return _DONOTMAILREASONCODEID
      End Get
      Set(val As Guid?)
        _DONOTMAILREASONCODEID = val
      End Set
    End Property

    Private _JOBCATEGORYCODEID As Guid?
    Public Property JOBCATEGORYCODEID() As Guid?
      Get
        Return _JOBCATEGORYCODEID
      End Get
      Set(val As Guid?)
        _JOBCATEGORYCODEID = val
      End Set
    End Property

    Private _CAREERLEVELCODEID As Guid?
    Public Property CAREERLEVELCODEID() As Guid?
      Get
        Return _CAREERLEVELCODEID
      End Get
      Set(val As Guid?)
        _CAREERLEVELCODEID = val
      End Set
    End Property

    Private _REPLACERELATIONSHIP As Boolean? = False
    Public Property REPLACERELATIONSHIP() As Boolean?
      Get
        Return _REPLACERELATIONSHIP
      End Get
      Set(val As Boolean?)
        _REPLACERELATIONSHIP = val
      End Set
    End Property

    Private _REPLACEMENTRELATIONSHIPID As Guid?
    Public Property REPLACEMENTRELATIONSHIPID() As Guid?
      Get
        Return _REPLACEMENTRELATIONSHIPID
      End Get
      Set(val As Guid?)
        _REPLACEMENTRELATIONSHIPID = val
      End Set
    End Property

    Private _INFOSOURCECOMMENTS As String
    Public Property INFOSOURCECOMMENTS() As String
      Get
        Return _INFOSOURCECOMMENTS
      End Get
      Set(val As String)
        _INFOSOURCECOMMENTS = val
      End Set
    End Property

    Private _COMMENTS As String
    Public Property COMMENTS() As String
      Get
        Return _COMMENTS
      End Get
      Set(val As String)
        _COMMENTS = val
      End Set
    End Property

    Private _JOBSCHEDULECODEID As Guid?
    Public Property JOBSCHEDULECODEID() As Guid?
      Get
        Return _JOBSCHEDULECODEID
      End Get
      Set(val As Guid?)
        _JOBSCHEDULECODEID = val
      End Set
    End Property

    Private _JOBDEPARTMENT As String
    Public Property JOBDEPARTMENT() As String
      Get
        Return _JOBDEPARTMENT
      End Get
      Set(val As String)
        _JOBDEPARTMENT = val
      End Set
    End Property

    Private _JOBDIVISION As String
    Public Property JOBDIVISION() As String
      Get
        Return _JOBDIVISION
      End Get
      Set(val As String)
        _JOBDIVISION = val
      End Set
    End Property

    Private _JOBRESPONSIBILITY As String
    Public Property JOBRESPONSIBILITY() As String
      Get
        Return _JOBRESPONSIBILITY
      End Get
      Set(val As String)
        _JOBRESPONSIBILITY = val
      End Set
    End Property

    Private _ISPRIVATERECORD As Boolean? = False
    Public Property ISPRIVATERECORD() As Boolean?
      Get
        Return _ISPRIVATERECORD
      End Get
      Set(val As Boolean?)
        _ISPRIVATERECORD = val
      End Set
    End Property

    ''' <summary>
    ''' Has no initializer and is load-only: SetValues fills it from the CONSTITUENTTYPE field, and
    ''' BuildDataFormItemForSave does not write it.
    ''' </summary>
    Private _CONSTITUENTTYPE As Integer?
    Public Property CONSTITUENTTYPE() As Integer?
      Get
        Return _CONSTITUENTTYPE
      End Get
      Set(val As Integer?)
        _CONSTITUENTTYPE = val
      End Set
    End Property

    Private _ADDPHONE As Boolean? = False
    Public Property ADDPHONE() As Boolean?
      Get
        Return _ADDPHONE
      End Get
      Set(val As Boolean?)
        _ADDPHONE = val
      End Set
    End Property

    Private _PHONETYPECODEID As Guid?
    Public Property PHONETYPECODEID() As Guid?
      Get
        Return _PHONETYPECODEID
      End Get
      Set(val As Guid?)
        _PHONETYPECODEID = val
      End Set
    End Property

    Private _NUMBER As String
    Public Property NUMBER() As String
      Get
        Return _NUMBER
      End Get
      Set(val As String)
        _NUMBER = val
      End Set
    End Property

    Private _PHONECOUNTRYID As Guid?
    Public Property PHONECOUNTRYID() As Guid?
      Get
        Return _PHONECOUNTRYID
      End Get
      Set(val As Guid?)
        _PHONECOUNTRYID = val
      End Set
    End Property

    ''' <summary>
    ''' Has no initializer, so before a load it holds the default for HourMinute. On save it is
    ''' always converted with ToStorageString, as PHONEENDTIME is.
    ''' </summary>
    Private _PHONESTARTTIME As HourMinute
    Public Property PHONESTARTTIME() As HourMinute
      Get
        Return _PHONESTARTTIME
      End Get
      Set(val As HourMinute)
        _PHONESTARTTIME = val
      End Set
    End Property

    Private _PHONEENDTIME As HourMinute
    Public Property PHONEENDTIME() As HourMinute
      Get
        Return _PHONEENDTIME
      End Get
      Set(val As HourMinute)
        _PHONEENDTIME = val
      End Set
    End Property

    Private _PHONESTARTDATE As DateTime?
    Public Property PHONESTARTDATE() As DateTime?
      Get
        Return _PHONESTARTDATE
      End Get
      Set(val As DateTime?)
        _PHONESTARTDATE = val
      End Set
    End Property

    Private _PHONEPRIMARY As Boolean? = False
    Public Property PHONEPRIMARY() As Boolean?
      Get
        Return _PHONEPRIMARY
      End Get
      Set(val As Boolean?)
        _PHONEPRIMARY = val
      End Set
    End Property

    Private _DONOTCALL As Boolean? = False
    Public Property DONOTCALL() As Boolean?
      Get
        Return _DONOTCALL
      End Get
      Set(val As Boolean?)
        _DONOTCALL = val
      End Set
    End Property

    Private _DONOTCALLREASONCODEID As Guid?
    Public Property DONOTCALLREASONCODEID() As Guid?
      Get
        Return _DONOTCALLREASONCODEID
      End Get
      Set(val As Guid?)
        _DONOTCALLREASONCODEID = val
      End Set
    End Property

    Private _PHONEISCONFIDENTIAL As Boolean? = False
    Public Property PHONEISCONFIDENTIAL() As Boolean?
      Get
        Return _PHONEISCONFIDENTIAL
      End Get
      Set(val As Boolean?)
        _PHONEISCONFIDENTIAL = val
      End Set
    End Property

    Private _PHONEINFOSOURCECODEID As Guid?
    Public Property PHONEINFOSOURCECODEID() As Guid?
      Get
        Return _PHONEINFOSOURCECODEID
      End Get
      Set(val As Guid?)
        _PHONEINFOSOURCECODEID = val
      End Set
    End Property

    Private _PHONEINFOSOURCECOMMENTS As String
    Public Property PHONEINFOSOURCECOMMENTS() As String
      Get
        Return _PHONEINFOSOURCECOMMENTS
      End Get
      Set(val As String)
        _PHONEINFOSOURCECOMMENTS = val
      End Set
    End Property

    Private _ADDEMAILADDRESS As Boolean? = False
    Public Property ADDEMAILADDRESS() As Boolean?
      Get
        Return _ADDEMAILADDRESS
      End Get
      Set(val As Boolean?)
        _ADDEMAILADDRESS = val
      End Set
    End Property

    Private _EMAILADDRESSTYPECODEID As Guid?
    Public Property EMAILADDRESSTYPECODEID() As Guid?
      Get
        Return _EMAILADDRESSTYPECODEID
      End Get
      Set(val As Guid?)
        _EMAILADDRESSTYPECODEID = val
      End Set
    End Property

    Private _EMAILADDRESS As String
    Public Property EMAILADDRESS() As String
      Get
        Return _EMAILADDRESS
      End Get
      Set(val As String)
        _EMAILADDRESS = val
      End Set
    End Property

    Private _EMAILADDRESSPRIMARY As Boolean? = False
    Public Property EMAILADDRESSPRIMARY() As Boolean?
      Get
        Return _EMAILADDRESSPRIMARY
      End Get
      Set(val As Boolean?)
        _EMAILADDRESSPRIMARY = val
      End Set
    End Property

    Private _DONOTEMAIL As Boolean? = False
    Public Property DONOTEMAIL() As Boolean?
      Get
        Return _DONOTEMAIL
      End Get
      Set(val As Boolean?)
        _DONOTEMAIL = val
      End Set
    End Property

    Private _EMAILADDRESSINFOSOURCECODEID As Guid?
    Public Property EMAILADDRESSINFOSOURCECODEID() As Guid?
      Get
        Return _EMAILADDRESSINFOSOURCECODEID
      End Get
      Set(val As Guid?)
        _EMAILADDRESSINFOSOURCECODEID = val
      End Set
    End Property

    Private _EMAILADDRESSINFOSOURCECOMMENTS As String
    Public Property EMAILADDRESSINFOSOURCECOMMENTS() As String
      Get
        Return _EMAILADDRESSINFOSOURCECOMMENTS
      End Get
      Set(val As String)
        _EMAILADDRESSINFOSOURCECOMMENTS = val
      End Set
    End Property

    Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean? = False
    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As Boolean?
      Get
        Return _PRIMARYSOFTCREDITRELATIONSHIPEXISTS
      End Get
      Set(val As Boolean?)
        _PRIMARYSOFTCREDITRELATIONSHIPEXISTS = val
      End Set
    End Property

    ''' <summary>
    ''' A non-nullable Decimal that starts at 100. Boxed, it is never Nothing, so it is always
    ''' written on save, and an unset form sends 100. A loaded string is converted with
    ''' DataListStringValueToDec.
    ''' </summary>
    Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
    Public Property PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
      Get
        Return _PRIMARYSOFTCREDITMATCHFACTOR
      End Get
      Set(val As Decimal)
        _PRIMARYSOFTCREDITMATCHFACTOR = val
      End Set
    End Property

    Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean? = False
    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As Boolean?
      Get
        Return _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
      End Get
      Set(val As Boolean?)
        _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = val
      End Set
    End Property

    ''' <summary>
    ''' Behaves like PRIMARYSOFTCREDITMATCHFACTOR: it defaults to 100 and is always included in the
    ''' saved item.
    ''' </summary>
    Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
    Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
      Get
        Return _RECIPROCALSOFTCREDITMATCHFACTOR
      End Get
      Set(val As Decimal)
        _RECIPROCALSOFTCREDITMATCHFACTOR = val
      End Set
    End Property

    Private _PRIMARYRECOGNITIONTYPECODEID As Guid?
    Public Property PRIMARYRECOGNITIONTYPECODEID() As Guid?
      Get
        Return _PRIMARYRECOGNITIONTYPECODEID
      End Get
      Set(val As Guid?)
        _PRIMARYRECOGNITIONTYPECODEID = val
      End Set
    End Property

    Private _RECIPROCALRECOGNITIONTYPECODEID As Guid?
    Public Property RECIPROCALRECOGNITIONTYPECODEID() As Guid?
      Get
        Return _RECIPROCALRECOGNITIONTYPECODEID
      End Get
      Set(val As Guid?)
        _RECIPROCALRECOGNITIONTYPECODEID = val
      End Set
    End Property

    ''' <summary>
    ''' The only Boolean? here with no False initializer, so it stays Nothing until loaded. It is
    ''' load-only: BuildDataFormItemForSave does not write it.
    ''' </summary>
    Private _PRIMARYISCONSTITUENT As Boolean?
    Public Property PRIMARYISCONSTITUENT() As Boolean?
      Get
        Return _PRIMARYISCONSTITUENT
      End Get
      Set(val As Boolean?)
        _PRIMARYISCONSTITUENT = val
      End Set
    End Property

    ''' <summary>
    ''' Returns the spec ID of RelationshipIndividualToOrganizationAddForm2, which tells base-class
    ''' code which form definition these values belong to.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
      Get
        Return RelationshipIndividualToOrganizationAddForm2.SpecId
      End Get
    End Property

    ''' <summary>
    ''' The override the base class uses to turn the current property values into an item for
    ''' saving. All of the work is done in BuildDataFormItemForSave.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Copies each named field from the item into its property, in a fixed order, and touches a
    ''' property only when the field is found and can be converted. Missing fields leave the current
    ''' value as it was, so loading into an object that already holds values merges rather than
    ''' replaces. Scalar fields go through TryGetValueForPropertyAssignment. Fields that may arrive
    ''' as strings or as special types are read raw with TryGetValue and converted here.
    ''' </summary>
    Friend Sub SetValues(dfi As DataFormItem)
      ' Returns on a Nothing item, leaving every property at its current value; the reply
      ' constructor relies on this when it has nothing to load.
      If dfi Is Nothing Then
        Return
      End If

      ' Shared scratch variables reused by every field below. Each scalar block resets its
      ' variable first, so a previous field's value is not carried into the next lookup.
      Dim lValue As Object = Nothing
      Dim dffv As DataFormFieldValue = Nothing
      Dim uValue As String = Nothing
      Dim baseValue As Boolean = Nothing
      Dim guidValue As Guid = Nothing
      Dim dtNNullValue As DateTime? = Nothing

      uValue = Nothing
      ' The property is assigned only when the call returns True. With a missing field,
      ' CONSTITUENTNAME keeps its earlier value instead of becoming Nothing.
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", uValue) Then
        Me.CONSTITUENTNAME = uValue
      End If
      ' Reset to Guid.Empty before each Guid lookup, so that a value read for a previous field is
      ' never the starting value of this one.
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
      ' baseValue is a plain Boolean, so a Boolean? property loaded through it always ends up
      ' holding True or False and never Nothing. An absent field leaves the False initializer in
      ' place.
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("ISCONTACT", baseValue) Then
        Me.ISCONTACT = baseValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", baseValue) Then
        Me.ISPRIMARYCONTACT = baseValue
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", guidValue) Then
        Me.CONTACTTYPECODEID = guidValue
      End If
      ' dtNNullValue is a nullable DateTime and is passed by reference, so the helper can hand
      ' back either a date or an empty value for RELATIONSHIPSTARTDATE.
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPSTARTDATE", dtNNullValue) Then
        Me.RELATIONSHIPSTARTDATE = dtNNullValue
      End If
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPENDDATE", dtNNullValue) Then
        Me.RELATIONSHIPENDDATE = dtNNullValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("POSITION", uValue) Then
        Me.POSITION = uValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", baseValue) Then
        Me.ISPRIMARYBUSINESS = baseValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", baseValue) Then
        Me.ISMATCHINGGIFTRELATIONSHIP = baseValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("ADDADDRESS", baseValue) Then
        Me.ADDADDRESS = baseValue
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", guidValue) Then
        Me.ADDRESSTYPECODEID = guidValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", uValue) Then
        Me.ADDRESSBLOCK = uValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("CITY", uValue) Then
        Me.CITY = uValue
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("STATEID", guidValue) Then
        Me.STATEID = guidValue
      End If
      ' POSTCODE is read as a raw DataFormFieldValue, with both lValue and dffv cleared first so
      ' that the checks below only ever see this field's value.
      lValue = Nothing
      dffv = Nothing
      If dfi.TryGetValue("POSTCODE", dffv) Then
        If dffv IsNot Nothing Then
          lValue = dffv.Value
          ' Both Nothing and DBNull.Value mean "no value" here. In either case POSTCODE is left
          ' unchanged instead of being set to an empty string.
          If lValue IsNot Nothing AndAlso lValue IsNot System.DBNull.Value Then
            If TypeOf lValue Is String Then
              Me.POSTCODE = CType(lValue, String)
            Else
              Me.POSTCODE = CType(lValue, String)
            End If
          End If
        End If
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
        Me.COUNTRYID = guidValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", baseValue) Then
        Me.DONOTMAIL = baseValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("CART", uValue) Then
        Me.CART = uValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("LOT", uValue) Then
        Me.LOT = uValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("DPC", uValue) Then
        Me.DPC = uValue
      End If
      lValue = Nothing
      dffv = Nothing
      ' Month-day values can arrive either as a storage string or as a MonthDay object, so the
      ' runtime type of the raw value decides how it is converted.
      If dfi.TryGetValue("STARTDATE", dffv) Then
        If dffv IsNot Nothing Then
          lValue = dffv.Value
          If lValue IsNot Nothing AndAlso lValue IsNot System.DBNull.Value Then
            If TypeOf lValue Is String Then
              ' A string value is parsed with DataListStringValueToMonthDay. This is the inverse
              ' of the ToStorageString call used for STARTDATE in BuildDataFormItemForSave.
              Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(lValue, String))
            Else
              ' A value that is not a string is cast directly. Any type that can't convert to
              ' MonthDay throws an InvalidCastException out of SetValues.
              Me.STARTDATE = CType(lValue, MonthDay)
            End If
          End If
        End If
      End If
      lValue = Nothing
      dffv = Nothing
      If dfi.TryGetValue("ENDDATE", dffv) Then
        If dffv IsNot Nothing Then
          lValue = dffv.Value
          If lValue IsNot Nothing AndAlso lValue IsNot System.DBNull.Value Then
            If TypeOf lValue Is String Then
              ' Same string-or-object handling as STARTDATE, applied to ENDDATE.
              Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(lValue, String))
            Else
              Me.ENDDATE = CType(lValue, MonthDay)
            End If
          End If
        End If
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("PRIMARY", baseValue) Then
        Me.PRIMARY = baseValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", uValue) Then
        Me.SPOUSENAME = uValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", baseValue) Then
        Me.UPDATEMATCHINGSPOUSEADDRESSES = baseValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", baseValue) Then
        Me.OMITFROMVALIDATION = baseValue
      End If
      guidValue = Guid.Empty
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
      If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dtNNullValue) Then
        Me.LASTVALIDATIONATTEMPTDATE = dtNNullValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", uValue) Then
        Me.VALIDATIONMESSAGE = uValue
      End If
      lValue = Nothing
      dffv = Nothing
      ' CERTIFICATIONDATA may come back as text, so a string is parsed with
      ' DataListStringValueToInt, and any other value is cast to Integer?.
      If dfi.TryGetValue("CERTIFICATIONDATA", dffv) Then
        If dffv IsNot Nothing Then
          lValue = dffv.Value
          If lValue IsNot Nothing AndAlso lValue IsNot System.DBNull.Value Then
            If TypeOf lValue Is String Then
              Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(lValue, String))
            Else
              Me.CERTIFICATIONDATA = CType(lValue, Integer?)
            End If
          End If
        End If
      End If
      lValue = Nothing
      dffv = Nothing
      ' The list is created only after the field, its value and its Items have all been found. If
      ' any of them is missing, ZIPLOOKUPCOUNTRIES keeps its previous array.
      Dim lstZIPLOOKUPCOUNTRIES As Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM) = Nothing
      Dim lItemZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM = Nothing
      If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dffv) Then
        If dffv IsNot Nothing Then
          lValue = dffv.Value
          If lValue IsNot Nothing AndAlso lValue IsNot System.DBNull.Value Then
            ' lValue is typed as Object, so reading .Items is a late-bound call resolved at run
            ' time. A value that has no Items member throws instead of being skipped.
            lValue = lValue.Items
            If lValue IsNot Nothing Then
              lstZIPLOOKUPCOUNTRIES = New Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
              ' Each element of Items is cast to DataFormItem as the loop runs, so any other
              ' element type raises an InvalidCastException. An empty Items list still produces an
              ' empty array rather than Nothing.
              For Each lVal As DataFormItem In CType(lValue, System.Collections.IEnumerable)
                lItemZIPLOOKUPCOUNTRIES = New ZIPLOOKUPCOUNTRIES_DATAITEM
                ' Each row is filled by the nested class's own SetValues, which reads COUNTRYID
                ' and COUNTRYNAME from that row's item.
                lItemZIPLOOKUPCOUNTRIES.SetValues(lVal)
                lstZIPLOOKUPCOUNTRIES.Add(lItemZIPLOOKUPCOUNTRIES)
              Next
              ' The finished array replaces the whole field in one assignment. Rows from an
              ' earlier load are discarded rather than appended to.
              lValue = lstZIPLOOKUPCOUNTRIES.ToArray()
              Me.ZIPLOOKUPCOUNTRIES = CType(lValue, RelationshipIndividualToOrganizationAddForm2Data.ZIPLOOKUPCOUNTRIES_DATAITEM())
            End If
          End If
        End If
      End If
      lValue = Nothing
      dffv = Nothing
      Dim lstVALIDATIONCOUNTRIES As Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM) = Nothing
      Dim lItemVALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM = Nothing
      ' Same row-loading steps as ZIPLOOKUPCOUNTRIES, producing VALIDATIONCOUNTRIES_DATAITEM rows
      ' that each hold COUNTRYID and BROWSABLE.
      If dfi.TryGetValue("VALIDATIONCOUNTRIES", dffv) Then
        If dffv IsNot Nothing Then
          lValue = dffv.Value
          If lValue IsNot Nothing AndAlso lValue IsNot System.DBNull.Value Then
            lValue = lValue.Items
            If lValue IsNot Nothing Then
              lstVALIDATIONCOUNTRIES = New Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM)
              For Each lVal As DataFormItem In CType(lValue, System.Collections.IEnumerable)
                lItemVALIDATIONCOUNTRIES = New VALIDATIONCOUNTRIES_DATAITEM
                lItemVALIDATIONCOUNTRIES.SetValues(lVal)
                lstVALIDATIONCOUNTRIES.Add(lItemVALIDATIONCOUNTRIES)
              Next
              lValue = lstVALIDATIONCOUNTRIES.ToArray()
              Me.VALIDATIONCOUNTRIES = CType(lValue, RelationshipIndividualToOrganizationAddForm2Data.VALIDATIONCOUNTRIES_DATAITEM())
            End If
          End If
        End If
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", guidValue) Then
        Me.DONOTMAILREASONCODEID = guidValue
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("JOBCATEGORYCODEID", guidValue) Then
        Me.JOBCATEGORYCODEID = guidValue
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CAREERLEVELCODEID", guidValue) Then
        Me.CAREERLEVELCODEID = guidValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("REPLACERELATIONSHIP", baseValue) Then
        Me.REPLACERELATIONSHIP = baseValue
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("REPLACEMENTRELATIONSHIPID", guidValue) Then
        Me.REPLACEMENTRELATIONSHIPID = guidValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", uValue) Then
        Me.INFOSOURCECOMMENTS = uValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("COMMENTS", uValue) Then
        Me.COMMENTS = uValue
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("JOBSCHEDULECODEID", guidValue) Then
        Me.JOBSCHEDULECODEID = guidValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("JOBDEPARTMENT", uValue) Then
        Me.JOBDEPARTMENT = uValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("JOBDIVISION", uValue) Then
        Me.JOBDIVISION = uValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("JOBRESPONSIBILITY", uValue) Then
        Me.JOBRESPONSIBILITY = uValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("ISPRIVATERECORD", baseValue) Then
        Me.ISPRIVATERECORD = baseValue
      End If
      lValue = Nothing
      dffv = Nothing
      ' CONSTITUENTTYPE follows the same string-or-integer conversion as CERTIFICATIONDATA. It is
      ' one of the values that is loaded but never saved.
      If dfi.TryGetValue("CONSTITUENTTYPE", dffv) Then
        If dffv IsNot Nothing Then
          lValue = dffv.Value
          If lValue IsNot Nothing AndAlso lValue IsNot System.DBNull.Value Then
            If TypeOf lValue Is String Then
              Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(lValue, String))
            Else
              Me.CONSTITUENTTYPE = CType(lValue, Integer?)
            End If
          End If
        End If
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("ADDPHONE", baseValue) Then
        Me.ADDPHONE = baseValue
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue) Then
        Me.PHONETYPECODEID = guidValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("NUMBER", uValue) Then
        Me.NUMBER = uValue
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PHONECOUNTRYID", guidValue) Then
        Me.PHONECOUNTRYID = guidValue
      End If
      lValue = Nothing
      dffv = Nothing
      ' Hour-minute values may arrive as a string, which is parsed with
      ' DataListStringValueToHourMinute, or as an HourMinute object, which is cast directly.
      If dfi.TryGetValue("PHONESTARTTIME", dffv) Then
        If dffv IsNot Nothing Then
          lValue = dffv.Value
          If lValue IsNot Nothing AndAlso lValue IsNot System.DBNull.Value Then
            If TypeOf lValue Is String Then
              Me.PHONESTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(lValue, String))
            Else
              Me.PHONESTARTTIME = CType(lValue, HourMinute)
            End If
          End If
        End If
      End If
      lValue = Nothing
      dffv = Nothing
      If dfi.TryGetValue("PHONEENDTIME", dffv) Then
        If dffv IsNot Nothing Then
          lValue = dffv.Value
          If lValue IsNot Nothing AndAlso lValue IsNot System.DBNull.Value Then
            If TypeOf lValue Is String Then
              Me.PHONEENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(lValue, String))
            Else
              Me.PHONEENDTIME = CType(lValue, HourMinute)
            End If
          End If
        End If
      End If
      ' Like the other date fields, PHONESTARTDATE is loaded through the nullable dtNNullValue, so
      ' an empty value can be assigned.
      If dfi.TryGetValueForPropertyAssignment("PHONESTARTDATE", dtNNullValue) Then
        Me.PHONESTARTDATE = dtNNullValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("PHONEPRIMARY", baseValue) Then
        Me.PHONEPRIMARY = baseValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("DONOTCALL", baseValue) Then
        Me.DONOTCALL = baseValue
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("DONOTCALLREASONCODEID", guidValue) Then
        Me.DONOTCALLREASONCODEID = guidValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("PHONEISCONFIDENTIAL", baseValue) Then
        Me.PHONEISCONFIDENTIAL = baseValue
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECODEID", guidValue) Then
        Me.PHONEINFOSOURCECODEID = guidValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECOMMENTS", uValue) Then
        Me.PHONEINFOSOURCECOMMENTS = uValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("ADDEMAILADDRESS", baseValue) Then
        Me.ADDEMAILADDRESS = baseValue
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", guidValue) Then
        Me.EMAILADDRESSTYPECODEID = guidValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", uValue) Then
        Me.EMAILADDRESS = uValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSPRIMARY", baseValue) Then
        Me.EMAILADDRESSPRIMARY = baseValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", baseValue) Then
        Me.DONOTEMAIL = baseValue
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECODEID", guidValue) Then
        Me.EMAILADDRESSINFOSOURCECODEID = guidValue
      End If
      uValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECOMMENTS", uValue) Then
        Me.EMAILADDRESSINFOSOURCECOMMENTS = uValue
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", baseValue) Then
        Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = baseValue
      End If
      lValue = Nothing
      dffv = Nothing
      ' A decimal stored as text is parsed with DataListStringValueToDec. With the field absent or
      ' null, the property keeps its default of 100.
      If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
        If dffv IsNot Nothing Then
          lValue = dffv.Value
          If lValue IsNot Nothing AndAlso lValue IsNot System.DBNull.Value Then
            If TypeOf lValue Is String Then
              Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(lValue, String))
            Else
              Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(lValue, Decimal)
            End If
          End If
        End If
      End If
      baseValue = False
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", baseValue) Then
        Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = baseValue
      End If
      lValue = Nothing
      dffv = Nothing
      If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
        If dffv IsNot Nothing Then
          lValue = dffv.Value
          If lValue IsNot Nothing AndAlso lValue IsNot System.DBNull.Value Then
            If TypeOf lValue Is String Then
              Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(lValue, String))
            Else
              Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(lValue, Decimal)
            End If
          End If
        End If
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", guidValue) Then
        Me.PRIMARYRECOGNITIONTYPECODEID = guidValue
      End If
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", guidValue) Then
        Me.RECIPROCALRECOGNITIONTYPECODEID = guidValue
      End If
      baseValue = False
      ' Loaded through a plain Boolean, so once this field has been found PRIMARYISCONSTITUENT is
      ' True or False and no longer Nothing.
      If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", baseValue) Then
        Me.PRIMARYISCONSTITUENT = baseValue
      End If
    End Sub

    ''' <summary>
    ''' Builds a new item and writes each saved property under its field name through
    ''' SetValueIfNotNull. Properties without a value are passed as Nothing. CONSTITUENTNAME,
    ''' SPOUSENAME, CONSTITUENTTYPE, PRIMARYISCONSTITUENT and the two country arrays are not written
    ''' at all.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem
      Dim lValue As Object = Nothing
      ' Assigning a Guid? to Object boxes it. An empty Nullable becomes Nothing and a set one
      ' becomes a boxed Guid, so SetValueIfNotNull can tell unset fields apart from set ones.
      lValue = Me.RECIPROCALCONSTITUENTID
      dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", lValue)
      lValue = Me.RECIPROCALTYPECODEID
      dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", lValue)
      lValue = Me.RELATIONSHIPTYPECODEID
      dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", lValue)
      ' Because ISCONTACT defaults to False, this value is non-Nothing even on a blank form and is
      ' sent as False. The other Boolean? fields with a False initializer behave the same way.
      lValue = Me.ISCONTACT
      dfi.SetValueIfNotNull("ISCONTACT", lValue)
      lValue = Me.ISPRIMARYCONTACT
      dfi.SetValueIfNotNull("ISPRIMARYCONTACT", lValue)
      lValue = Me.CONTACTTYPECODEID
      dfi.SetValueIfNotNull("CONTACTTYPECODEID", lValue)
      lValue = Me.RELATIONSHIPSTARTDATE
      dfi.SetValueIfNotNull("RELATIONSHIPSTARTDATE", lValue)
      lValue = Me.RELATIONSHIPENDDATE
      dfi.SetValueIfNotNull("RELATIONSHIPENDDATE", lValue)
      lValue = Me.POSITION
      dfi.SetValueIfNotNull("POSITION", lValue)
      lValue = Me.ISPRIMARYBUSINESS
      dfi.SetValueIfNotNull("ISPRIMARYBUSINESS", lValue)
      lValue = Me.ISMATCHINGGIFTRELATIONSHIP
      dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", lValue)
      lValue = Me.ADDADDRESS
      dfi.SetValueIfNotNull("ADDADDRESS", lValue)
      lValue = Me.ADDRESSTYPECODEID
      dfi.SetValueIfNotNull("ADDRESSTYPECODEID", lValue)
      lValue = Me.ADDRESSBLOCK
      dfi.SetValueIfNotNull("ADDRESSBLOCK", lValue)
      lValue = Me.CITY
      dfi.SetValueIfNotNull("CITY", lValue)
      lValue = Me.STATEID
      dfi.SetValueIfNotNull("STATEID", lValue)
      ' POSTCODE is written as a plain string, with no counterpart to the raw-value handling that
      ' SetValues applies when loading it.
      lValue = Me.POSTCODE
      dfi.SetValueIfNotNull("POSTCODE", lValue)
      lValue = Me.COUNTRYID
      dfi.SetValueIfNotNull("COUNTRYID", lValue)
      lValue = Me.DONOTMAIL
      dfi.SetValueIfNotNull("DONOTMAIL", lValue)
      lValue = Me.CART
      dfi.SetValueIfNotNull("CART", lValue)
      lValue = Me.LOT
      dfi.SetValueIfNotNull("LOT", lValue)
      lValue = Me.DPC
      dfi.SetValueIfNotNull("DPC", lValue)
      ' MonthDay is turned into its storage string before saving. That means a never-set start
      ' date goes out as the storage form of the "0000" initializer rather than being left out.
      lValue = Me.STARTDATE.ToStorageString()
      dfi.SetValueIfNotNull("STARTDATE", lValue)
      lValue = Me.ENDDATE.ToStorageString()
      dfi.SetValueIfNotNull("ENDDATE", lValue)
      lValue = Me.PRIMARY
      dfi.SetValueIfNotNull("PRIMARY", lValue)
      lValue = Me.UPDATEMATCHINGSPOUSEADDRESSES
      dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", lValue)
      lValue = Me.OMITFROMVALIDATION
      dfi.SetValueIfNotNull("OMITFROMVALIDATION", lValue)
      lValue = Me.COUNTYCODEID
      dfi.SetValueIfNotNull("COUNTYCODEID", lValue)
      lValue = Me.CONGRESSIONALDISTRICTCODEID
      dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", lValue)
      lValue = Me.STATEHOUSEDISTRICTCODEID
      dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", lValue)
      lValue = Me.STATESENATEDISTRICTCODEID
      dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", lValue)
      lValue = Me.LOCALPRECINCTCODEID
      dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", lValue)
      lValue = Me.INFOSOURCECODEID
      dfi.SetValueIfNotNull("INFOSOURCECODEID", lValue)
      lValue = Me.REGIONCODEID
      dfi.SetValueIfNotNull("REGIONCODEID", lValue)
      lValue = Me.LASTVALIDATIONATTEMPTDATE
      dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", lValue)
      lValue = Me.VALIDATIONMESSAGE
      dfi.SetValueIfNotNull("VALIDATIONMESSAGE", lValue)
      ' CERTIFICATIONDATA defaults to 0, so it is sent as 0 unless something assigns Nothing to
      ' it.
      lValue = Me.CERTIFICATIONDATA
      dfi.SetValueIfNotNull("CERTIFICATIONDATA", lValue)
      lValue = Me.DONOTMAILREASONCODEID
      dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", lValue)
      lValue = Me.JOBCATEGORYCODEID
      dfi.SetValueIfNotNull("JOBCATEGORYCODEID", lValue)
      lValue = Me.CAREERLEVELCODEID
      dfi.SetValueIfNotNull("CAREERLEVELCODEID", lValue)
      lValue = Me.REPLACERELATIONSHIP
      dfi.SetValueIfNotNull("REPLACERELATIONSHIP", lValue)
      lValue = Me.REPLACEMENTRELATIONSHIPID
      dfi.SetValueIfNotNull("REPLACEMENTRELATIONSHIPID", lValue)
      lValue = Me.INFOSOURCECOMMENTS
      dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", lValue)
      lValue = Me.COMMENTS
      dfi.SetValueIfNotNull("COMMENTS", lValue)
      lValue = Me.JOBSCHEDULECODEID
      dfi.SetValueIfNotNull("JOBSCHEDULECODEID", lValue)
      lValue = Me.JOBDEPARTMENT
      dfi.SetValueIfNotNull("JOBDEPARTMENT", lValue)
      lValue = Me.JOBDIVISION
      dfi.SetValueIfNotNull("JOBDIVISION", lValue)
      lValue = Me.JOBRESPONSIBILITY
      dfi.SetValueIfNotNull("JOBRESPONSIBILITY", lValue)
      lValue = Me.ISPRIVATERECORD
      dfi.SetValueIfNotNull("ISPRIVATERECORD", lValue)
      lValue = Me.ADDPHONE
      dfi.SetValueIfNotNull("ADDPHONE", lValue)
      lValue = Me.PHONETYPECODEID
      dfi.SetValueIfNotNull("PHONETYPECODEID", lValue)
      lValue = Me.NUMBER
      dfi.SetValueIfNotNull("NUMBER", lValue)
      lValue = Me.PHONECOUNTRYID
      dfi.SetValueIfNotNull("PHONECOUNTRYID", lValue)
      ' Both phone times are converted with ToStorageString, which is called on the field's
      ' current HourMinute value whether or not a load ever set it.
      lValue = Me.PHONESTARTTIME.ToStorageString()
      dfi.SetValueIfNotNull("PHONESTARTTIME", lValue)
      lValue = Me.PHONEENDTIME.ToStorageString()
      dfi.SetValueIfNotNull("PHONEENDTIME", lValue)
      lValue = Me.PHONESTARTDATE
      dfi.SetValueIfNotNull("PHONESTARTDATE", lValue)
      lValue = Me.PHONEPRIMARY
      dfi.SetValueIfNotNull("PHONEPRIMARY", lValue)
      lValue = Me.DONOTCALL
      dfi.SetValueIfNotNull("DONOTCALL", lValue)
      lValue = Me.DONOTCALLREASONCODEID
      dfi.SetValueIfNotNull("DONOTCALLREASONCODEID", lValue)
      lValue = Me.PHONEISCONFIDENTIAL
      dfi.SetValueIfNotNull("PHONEISCONFIDENTIAL", lValue)
      lValue = Me.PHONEINFOSOURCECODEID
      dfi.SetValueIfNotNull("PHONEINFOSOURCECODEID", lValue)
      lValue = Me.PHONEINFOSOURCECOMMENTS
      dfi.SetValueIfNotNull("PHONEINFOSOURCECOMMENTS", lValue)
      lValue = Me.ADDEMAILADDRESS
      dfi.SetValueIfNotNull("ADDEMAILADDRESS", lValue)
      lValue = Me.EMAILADDRESSTYPECODEID
      dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", lValue)
      lValue = Me.EMAILADDRESS
      dfi.SetValueIfNotNull("EMAILADDRESS", lValue)
      lValue = Me.EMAILADDRESSPRIMARY
      dfi.SetValueIfNotNull("EMAILADDRESSPRIMARY", lValue)
      lValue = Me.DONOTEMAIL
      dfi.SetValueIfNotNull("DONOTEMAIL", lValue)
      lValue = Me.EMAILADDRESSINFOSOURCECODEID
      dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECODEID", lValue)
      lValue = Me.EMAILADDRESSINFOSOURCECOMMENTS
      dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECOMMENTS", lValue)
      lValue = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
      dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", lValue)
      ' The match factor is a non-nullable Decimal, so the boxed value is never Nothing and the
      ' field is always written. For example, an untouched form sends 100.
      lValue = Me.PRIMARYSOFTCREDITMATCHFACTOR
      dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", lValue)
      lValue = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
      dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", lValue)
      lValue = Me.RECIPROCALSOFTCREDITMATCHFACTOR
      dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", lValue)
      lValue = Me.PRIMARYRECOGNITIONTYPECODEID
      dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", lValue)
      lValue = Me.RECIPROCALRECOGNITIONTYPECODEID
      dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", lValue)
      ' The returned item holds only fields with a non-Nothing value. Fields that were left out
      ' are simply absent from it rather than present as empty entries.
      Return dfi
    End Function

    ''' <summary>
    ''' Sends base-class loading through the same SetValues mapping that the constructors use, so
    ''' every load path fills the same properties in the same way.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
      SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' One row of the ZIPLOOKUPCOUNTRIES collection, made up of a country ID and a country name.
    ''' The outer SetValues creates and fills these rows, one per item in the field's Items list.
    ''' </summary>
    Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM

      Private _COUNTRYID As Guid?
      Public Property COUNTRYID() As Guid?
        Get
          Return _COUNTRYID
        End Get
        Set(val As Guid?)
          _COUNTRYID = val
        End Set
      End Property

      Private _COUNTRYNAME As String
      Public Property COUNTRYNAME() As String
        Get
          Return _COUNTRYNAME
        End Get
        Set(val As String)
          _COUNTRYNAME = val
        End Set
      End Property

      ''' <summary>
      ''' Unlike the outer SetValues, this one has no Nothing check, so the caller must pass a
      ''' non-Nothing row item. The outer loop passes each row item to it directly.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim lValue As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim uValue As String = Nothing
        Dim guidValue As Guid = Nothing
        Dim dtNNullValue As DateTime? = Nothing

        uValue = Nothing
        ' Each field is assigned only when it is found, so a row with no COUNTRYID keeps an empty
        ' Guid? instead of Guid.Empty.
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
          Me.COUNTRYID = guidValue
        End If
        uValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", uValue) Then
          Me.COUNTRYNAME = uValue
        End If
      End Sub

      ''' <summary>
      ''' Packs the two row fields into a new item with SetValueIfNotNull, leaving out whichever of
      ''' them is unset.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim lValue As Object = Nothing
        lValue = Me.COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", lValue)
        lValue = Me.COUNTRYNAME
        dfi.SetValueIfNotNull("COUNTRYNAME", lValue)
        Return dfi
      End Function

    End Class

    ''' <summary>
    ''' One row of the VALIDATIONCOUNTRIES collection, made up of a country ID and a BROWSABLE flag.
    ''' BROWSABLE has no False initializer, so it stays Nothing until a row is loaded.
    ''' </summary>
    Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM

      Private _COUNTRYID As Guid?
      Public Property COUNTRYID() As Guid?
        Get
          Return _COUNTRYID
        End Get
        Set(val As Guid?)
          _COUNTRYID = val
        End Set
      End Property

      Private _BROWSABLE As Boolean?
      Public Property BROWSABLE() As Boolean?
        Get
          Return _BROWSABLE
        End Get
        Set(val As Boolean?)
          _BROWSABLE = val
        End Set
      End Property

      ''' <summary>
      ''' Fills a validation-country row from its item, and like the ZIP lookup row it needs a
      ''' non-Nothing item. The COUNTRYID and BROWSABLE properties are set only for fields that are
      ''' present.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim lValue As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim uValue As String = Nothing
        Dim baseValue As Boolean = Nothing
        Dim guidValue As Guid = Nothing
        Dim dtNNullValue As DateTime? = Nothing

        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
          Me.COUNTRYID = guidValue
        End If
        baseValue = False
        ' BROWSABLE is read through a plain Boolean, so once the field is found the flag always
        ' holds True or False.
        If dfi.TryGetValueForPropertyAssignment("BROWSABLE", baseValue) Then
          Me.BROWSABLE = baseValue
        End If
      End Sub

      ''' <summary>
      ''' Writes the row back with COUNTRYID and BROWSABLE, dropping either one when it has no
      ''' value.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim lValue As Object = Nothing
        lValue = Me.COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", lValue)
        lValue = Me.BROWSABLE
        dfi.SetValueIfNotNull("BROWSABLE", lValue)
        Return dfi
      End Function

    End Class


  End Class

End Namespace
