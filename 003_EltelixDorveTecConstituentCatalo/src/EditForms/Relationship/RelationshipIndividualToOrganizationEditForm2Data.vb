' Carries the values of a relationship edit form between typed properties and the generic
' DataFormItem key/value container used by the WebAPI layer. The values cover constituent ids,
' relationship and contact settings, one address, and that address's validation and NCOA results.
' Loading starts from a constructor or SetValuesFromDataFormItem and runs through SetValues, which
' copies each key it finds into the matching property and leaves absent keys untouched; two nested
' row classes do the same for the country lists. Saving runs from ToDataFormItem through
' BuildDataFormItemForSave, which writes back only a subset of the loaded keys, so the
' identifiers, display names, spouse details, NCOA results, country lists and HASCONTACTS flow
' into the object but not out of it. DataFormInstanceID reports the same SpecId for every
' instance.
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Relationship
  ''' <summary>
  ''' Sealed data object in which every value sits behind a plain get/set property over a private
  ''' variable, apart from the two country arrays, which are public fields. No property validates or
  ''' converts what it is given, so all type conversion happens in SetValues on load and in
  ''' BuildDataFormItemForSave on save.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class RelationshipIndividualToOrganizationEditForm2Data
    Inherits Global.Eltelix.DorveTec.WebAPI.EditFormData

#Region "--- Private Variables ---"
    ''' <summary>
    ''' Guid ids are Nullable and stay without a value until SetValues assigns them, so HasValue
    ''' tells a loaded id from one never supplied. RELATIONSHIPCONSTITUENTID,
    ''' RECIPROCALCONSTITUENTID and ORGPRIMARYADDRESSID are read on load but left out of the saved
    ''' item.
    ''' </summary>
    Private _RELATIONSHIPCONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)
    Private _RECIPROCALCONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)
    Private _RECIPROCALTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
    Private _RELATIONSHIPTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
    Private _ORGPRIMARYADDRESSID As Global.System.Nullable(Of Global.System.Guid)
    ''' <summary>
    ''' The relationship dates are full DateTime values, unlike STARTDATE and ENDDATE further down,
    ''' which are MonthDay values saved as strings.
    ''' </summary>
    Private _RELATIONSHIPSTARTDATE As Global.System.Nullable(Of Global.System.DateTime)
    Private _RELATIONSHIPENDDATE As Global.System.Nullable(Of Global.System.DateTime)
    ''' <summary>
    ''' Flags are Nullable so a form item without the key leaves them unset. SetValues reads them
    ''' through a plain Boolean, so once loaded they hold only True or False.
    ''' </summary>
    Private _ISCONTACT As Global.System.Nullable(Of Boolean)
    Private _ISPRIMARYCONTACT As Global.System.Nullable(Of Boolean)
    Private _CONTACTTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
    Private _POSITION As String
    ''' <summary>
    ''' Both names are loaded for display but never added by BuildDataFormItemForSave, so changing
    ''' them on this object does not change what is saved.
    ''' </summary>
    Private _CONSTITUENTNAME As String
    Private _RECIPROCALCONSTITUENTNAME As String
    Private _ISPRIMARYBUSINESS As Global.System.Nullable(Of Boolean)
    Private _ISMATCHINGGIFTRELATIONSHIP As Global.System.Nullable(Of Boolean)
    Private _RELATIONADDRESSID As Global.System.Nullable(Of Global.System.Guid)
    ''' <summary>
    ''' ADDADDRESS and EDITADDRESS are saved like the other address fields. Nothing in this class
    ''' reads them to choose which address values to write, so every address field with a value is
    ''' written whatever these flags say.
    ''' </summary>
    Private _ADDADDRESS As Global.System.Nullable(Of Boolean)
    Private _EDITADDRESS As Global.System.Nullable(Of Boolean)
    Private _ADDRESSTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
    Private _ADDRESSBLOCK As String
    Private _CITY As String
    Private _STATEID As Global.System.Nullable(Of Global.System.Guid)
    Private _POSTCODE As String
    Private _COUNTRYID As Global.System.Nullable(Of Global.System.Guid)
    Private _CART As String
    Private _DPC As String
    Private _LOT As String
    ''' <summary>
    ''' These are MonthDay values rather than Nullables. SetValues assigns them only when the key
    ''' holds a non-null value, and BuildDataFormItemForSave writes them as ToStorageString text.
    ''' </summary>
    Private _STARTDATE As MonthDay
    Private _ENDDATE As MonthDay
    Private _PRIMARY As Global.System.Nullable(Of Boolean)
    Private _DONOTMAIL As Global.System.Nullable(Of Boolean)
    ''' <summary>
    ''' SPOUSENAME and SPOUSEHASMATCHINGADDRESSES are load-only, while UPDATEMATCHINGSPOUSEADDRESSES
    ''' is also written on save.
    ''' </summary>
    Private _SPOUSENAME As String
    Private _SPOUSEHASMATCHINGADDRESSES As Global.System.Nullable(Of Boolean)
    Private _UPDATEMATCHINGSPOUSEADDRESSES As Global.System.Nullable(Of Boolean)
    Private _OMITFROMVALIDATION As Global.System.Nullable(Of Boolean)
    Private _COUNTYCODEID As Global.System.Nullable(Of Global.System.Guid)
    Private _CONGRESSIONALDISTRICTCODEID As Global.System.Nullable(Of Global.System.Guid)
    Private _STATEHOUSEDISTRICTCODEID As Global.System.Nullable(Of Global.System.Guid)
    Private _STATESENATEDISTRICTCODEID As Global.System.Nullable(Of Global.System.Guid)
    Private _LOCALPRECINCTCODEID As Global.System.Nullable(Of Global.System.Guid)
    Private _INFOSOURCECODEID As Global.System.Nullable(Of Global.System.Guid)
    Private _REGIONCODEID As Global.System.Nullable(Of Global.System.Guid)
    ''' <summary>
    ''' LASTVALIDATIONATTEMPTDATE, VALIDATIONMESSAGE and CERTIFICATIONDATA are both loaded and
    ''' saved. CERTIFICATIONDATA is the only Integer value and has its own string-or-cast branch in
    ''' SetValues.
    ''' </summary>
    Private _LASTVALIDATIONATTEMPTDATE As Global.System.Nullable(Of Global.System.DateTime)
    Private _VALIDATIONMESSAGE As String
    Private _CERTIFICATIONDATA As Global.System.Nullable(Of Integer)
    ''' <summary>
    ''' Every NCOA field is filled by SetValues, but none appears in BuildDataFormItemForSave.
    ''' NCOAMOVEDATE is a FuzzyDate read through a string-or-cast branch like STARTDATE.
    ''' </summary>
    Private _NCOALASTSUBMITDATE As Global.System.Nullable(Of Global.System.DateTime)
    Private _NCOARETURN As String
    Private _NCOAFOOTNOTE As String
    Private _NCOADPVFOOTNOTE As String
    Private _NCOAMOVEDATE As FuzzyDate
    Private _NCOADMASUPPRESSION As Global.System.Nullable(Of Boolean)
    Private _NCOAMAILGRADE As String
    ''' <summary>
    ''' These are public arrays rather than properties. SetValues replaces each with a freshly built
    ''' array when its key supplies items and otherwise leaves it as it was, which is Nothing on a
    ''' new object. Neither array is written by BuildDataFormItemForSave.
    ''' </summary>
    Public ZIPLOOKUPCOUNTRIES() As ZIPLOOKUPCOUNTRIES_DATAITEM
    Public VALIDATIONCOUNTRIES() As VALIDATIONCOUNTRIES_DATAITEM
    ''' <summary>
    ''' UPDATECONTACTS is written on save, while HASCONTACTS is only loaded.
    ''' </summary>
    Private _UPDATECONTACTS As Global.System.Nullable(Of Boolean)
    Private _HASCONTACTS As Global.System.Nullable(Of Boolean)
#End Region

#Region "--- Construction --- "
    ''' <summary>
    ''' Constructs a default data object
    ''' </summary>
    Public Sub New()
      ' Passes a null record id to the base class, so the object starts with no record id and
      ' every field unset.
      MyBase.New(CType(Nothing, String))
    End Sub


    ''' <summary>
    ''' Used after a load call to the service. The record id comes from request, so request must not
    ''' be Nothing, while a missing reply, or a reply without a DataFormItem, just leaves every
    ''' field unset.
    ''' </summary>
    Friend Sub New(ByVal reply As WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest)
      ' The record id reaches the base class before any field is read, so it is in place even when
      ' the reply has nothing to load.
      MyBase.New(request.RecordID)
      If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' Constructs a data object with the given data form item
    ''' </summary>
    Public Sub New(ByVal dfi As DataForms.DataFormItem)
      ' A Nothing item is tolerated and leaves every field at its default. This constructor passes
      ' no record id to the base class.
      If Not dfi Is Nothing Then SetValues(dfi)
    End Sub


    ''' <summary>
    ''' Constructs a data object with the given data form item as an XML string
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      ' The XML text goes to the base class overload rather than to SetValues directly. The
      ' DataFormItem overload of SetValuesFromDataFormItem below is where this class copies values
      ' from an item.
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
#End Region

    ' --- Public Properties --- 
    Public Property RELATIONSHIPCONSTITUENTID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _RELATIONSHIPCONSTITUENTID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _RELATIONSHIPCONSTITUENTID = Value
      End Set
    End Property
    Public Property RECIPROCALCONSTITUENTID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _RECIPROCALCONSTITUENTID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _RECIPROCALCONSTITUENTID = Value
      End Set
    End Property
    Public Property RECIPROCALTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _RECIPROCALTYPECODEID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _RECIPROCALTYPECODEID = Value
      End Set
    End Property
    Public Property RELATIONSHIPTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _RELATIONSHIPTYPECODEID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _RELATIONSHIPTYPECODEID = Value
      End Set
    End Property
    Public Property ORGPRIMARYADDRESSID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _ORGPRIMARYADDRESSID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _ORGPRIMARYADDRESSID = Value
      End Set
    End Property
    Public Property RELATIONSHIPSTARTDATE() As Global.System.Nullable(Of Global.System.DateTime)
      Get
        Return _RELATIONSHIPSTARTDATE
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.DateTime))
        _RELATIONSHIPSTARTDATE = Value
      End Set
    End Property
    Public Property RELATIONSHIPENDDATE() As Global.System.Nullable(Of Global.System.DateTime)
      Get
        Return _RELATIONSHIPENDDATE
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.DateTime))
        _RELATIONSHIPENDDATE = Value
      End Set
    End Property
    Public Property ISCONTACT() As Global.System.Nullable(Of Boolean)
      Get
        Return _ISCONTACT
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Boolean))
        _ISCONTACT = Value
      End Set
    End Property
    Public Property ISPRIMARYCONTACT() As Global.System.Nullable(Of Boolean)
      Get
        Return _ISPRIMARYCONTACT
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Boolean))
        _ISPRIMARYCONTACT = Value
      End Set
    End Property
    Public Property CONTACTTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _CONTACTTYPECODEID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _CONTACTTYPECODEID = Value
      End Set
    End Property
    Public Property POSITION() As String
      Get
        Return _POSITION
      End Get
      Set(ByVal Value As String)
        _POSITION = Value
      End Set
    End Property
    Public Property CONSTITUENTNAME() As String
      Get
        Return _CONSTITUENTNAME
      End Get
      Set(ByVal Value As String)
        _CONSTITUENTNAME = Value
      End Set
    End Property
    Public Property RECIPROCALCONSTITUENTNAME() As String
      Get
        Return _RECIPROCALCONSTITUENTNAME
      End Get
      Set(ByVal Value As String)
        _RECIPROCALCONSTITUENTNAME = Value
      End Set
    End Property
    Public Property ISPRIMARYBUSINESS() As Global.System.Nullable(Of Boolean)
      Get
        Return _ISPRIMARYBUSINESS
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Boolean))
        _ISPRIMARYBUSINESS = Value
      End Set
    End Property
    Public Property ISMATCHINGGIFTRELATIONSHIP() As Global.System.Nullable(Of Boolean)
      Get
        Return _ISMATCHINGGIFTRELATIONSHIP
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Boolean))
        _ISMATCHINGGIFTRELATIONSHIP = Value
      End Set
    End Property
    Public Property RELATIONADDRESSID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _RELATIONADDRESSID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _RELATIONADDRESSID = Value
      End Set
    End Property
    Public Property ADDADDRESS() As Global.System.Nullable(Of Boolean)
      Get
        Return _ADDADDRESS
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Boolean))
        _ADDADDRESS = Value
      End Set
    End Property
    Public Property EDITADDRESS() As Global.System.Nullable(Of Boolean)
      Get
        Return _EDITADDRESS
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Boolean))
        _EDITADDRESS = Value
      End Set
    End Property
    Public Property ADDRESSTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _ADDRESSTYPECODEID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _ADDRESSTYPECODEID = Value
      End Set
    End Property
    Public Property ADDRESSBLOCK() As String
      Get
        Return _ADDRESSBLOCK
      End Get
      Set(ByVal Value As String)
        _ADDRESSBLOCK = Value
      End Set
    End Property
    Public Property CITY() As String
      Get
        Return _CITY
      End Get
      Set(ByVal Value As String)
        _CITY = Value
      End Set
    End Property
    Public Property STATEID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _STATEID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _STATEID = Value
      End Set
    End Property
    Public Property POSTCODE() As String
      Get
        Return _POSTCODE
      End Get
      Set(ByVal Value As String)
        _POSTCODE = Value
      End Set
    End Property
    Public Property COUNTRYID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _COUNTRYID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _COUNTRYID = Value
      End Set
    End Property
    Public Property CART() As String
      Get
        Return _CART
      End Get
      Set(ByVal Value As String)
        _CART = Value
      End Set
    End Property
    Public Property DPC() As String
      Get
        Return _DPC
      End Get
      Set(ByVal Value As String)
        _DPC = Value
      End Set
    End Property
    Public Property LOT() As String
      Get
        Return _LOT
      End Get
      Set(ByVal Value As String)
        _LOT = Value
      End Set
    End Property
    ''' <summary>
    ''' Unlike the Nullable properties this has no HasValue, and BuildDataFormItemForSave calls
    ''' ToStorageString on whatever is stored here.
    ''' </summary>
    Public Property STARTDATE() As MonthDay
      Get
        Return _STARTDATE
      End Get
      Set(ByVal Value As MonthDay)
        _STARTDATE = Value
      End Set
    End Property
    Public Property ENDDATE() As MonthDay
      Get
        Return _ENDDATE
      End Get
      Set(ByVal Value As MonthDay)
        _ENDDATE = Value
      End Set
    End Property
    Public Property [PRIMARY]() As Global.System.Nullable(Of Boolean)
      Get
        Return _PRIMARY
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Boolean))
        _PRIMARY = Value
      End Set
    End Property
    Public Property DONOTMAIL() As Global.System.Nullable(Of Boolean)
      Get
        Return _DONOTMAIL
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Boolean))
        _DONOTMAIL = Value
      End Set
    End Property
    Public Property SPOUSENAME() As String
      Get
        Return _SPOUSENAME
      End Get
      Set(ByVal Value As String)
        _SPOUSENAME = Value
      End Set
    End Property
    Public Property SPOUSEHASMATCHINGADDRESSES() As Global.System.Nullable(Of Boolean)
      Get
        Return _SPOUSEHASMATCHINGADDRESSES
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Boolean))
        _SPOUSEHASMATCHINGADDRESSES = Value
      End Set
    End Property
    Public Property UPDATEMATCHINGSPOUSEADDRESSES() As Global.System.Nullable(Of Boolean)
      Get
        Return _UPDATEMATCHINGSPOUSEADDRESSES
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Boolean))
        _UPDATEMATCHINGSPOUSEADDRESSES = Value
      End Set
    End Property
    Public Property OMITFROMVALIDATION() As Global.System.Nullable(Of Boolean)
      Get
        Return _OMITFROMVALIDATION
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Boolean))
        _OMITFROMVALIDATION = Value
      End Set
    End Property
    Public Property COUNTYCODEID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _COUNTYCODEID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _COUNTYCODEID = Value
      End Set
    End Property
    Public Property CONGRESSIONALDISTRICTCODEID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _CONGRESSIONALDISTRICTCODEID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _CONGRESSIONALDISTRICTCODEID = Value
      End Set
    End Property
    Public Property STATEHOUSEDISTRICTCODEID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _STATEHOUSEDISTRICTCODEID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _STATEHOUSEDISTRICTCODEID = Value
      End Set
    End Property
    Public Property STATESENATEDISTRICTCODEID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _STATESENATEDISTRICTCODEID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _STATESENATEDISTRICTCODEID = Value
      End Set
    End Property
    Public Property LOCALPRECINCTCODEID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _LOCALPRECINCTCODEID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _LOCALPRECINCTCODEID = Value
      End Set
    End Property
    Public Property INFOSOURCECODEID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _INFOSOURCECODEID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _INFOSOURCECODEID = Value
      End Set
    End Property
    Public Property REGIONCODEID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _REGIONCODEID
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
        _REGIONCODEID = Value
      End Set
    End Property
    Public Property LASTVALIDATIONATTEMPTDATE() As Global.System.Nullable(Of Global.System.DateTime)
      Get
        Return _LASTVALIDATIONATTEMPTDATE
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.DateTime))
        _LASTVALIDATIONATTEMPTDATE = Value
      End Set
    End Property
    Public Property VALIDATIONMESSAGE() As String
      Get
        Return _VALIDATIONMESSAGE
      End Get
      Set(ByVal Value As String)
        _VALIDATIONMESSAGE = Value
      End Set
    End Property
    ''' <summary>
    ''' Holds either the integer parsed from a string by DataListStringValueToInt or a value cast
    ''' directly from the field, as chosen in SetValues.
    ''' </summary>
    Public Property CERTIFICATIONDATA() As Global.System.Nullable(Of Integer)
      Get
        Return _CERTIFICATIONDATA
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Integer))
        _CERTIFICATIONDATA = Value
      End Set
    End Property
    Public Property NCOALASTSUBMITDATE() As Global.System.Nullable(Of Global.System.DateTime)
      Get
        Return _NCOALASTSUBMITDATE
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Global.System.DateTime))
        _NCOALASTSUBMITDATE = Value
      End Set
    End Property
    Public Property NCOARETURN() As String
      Get
        Return _NCOARETURN
      End Get
      Set(ByVal Value As String)
        _NCOARETURN = Value
      End Set
    End Property
    Public Property NCOAFOOTNOTE() As String
      Get
        Return _NCOAFOOTNOTE
      End Get
      Set(ByVal Value As String)
        _NCOAFOOTNOTE = Value
      End Set
    End Property
    Public Property NCOADPVFOOTNOTE() As String
      Get
        Return _NCOADPVFOOTNOTE
      End Get
      Set(ByVal Value As String)
        _NCOADPVFOOTNOTE = Value
      End Set
    End Property
    ''' <summary>
    ''' Filled either by DataListStringValueToFuzzyDate or by a direct cast; it is never written on
    ''' save.
    ''' </summary>
    Public Property NCOAMOVEDATE() As FuzzyDate
      Get
        Return _NCOAMOVEDATE
      End Get
      Set(ByVal Value As FuzzyDate)
        _NCOAMOVEDATE = Value
      End Set
    End Property
    Public Property NCOADMASUPPRESSION() As Global.System.Nullable(Of Boolean)
      Get
        Return _NCOADMASUPPRESSION
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Boolean))
        _NCOADMASUPPRESSION = Value
      End Set
    End Property
    Public Property NCOAMAILGRADE() As String
      Get
        Return _NCOAMAILGRADE
      End Get
      Set(ByVal Value As String)
        _NCOAMAILGRADE = Value
      End Set
    End Property
    Public Property UPDATECONTACTS() As Global.System.Nullable(Of Boolean)
      Get
        Return _UPDATECONTACTS
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Boolean))
        _UPDATECONTACTS = Value
      End Set
    End Property
    Public Property HASCONTACTS() As Global.System.Nullable(Of Boolean)
      Get
        Return _HASCONTACTS
      End Get
      Set(ByVal Value As Global.System.Nullable(Of Boolean))
        _HASCONTACTS = Value
      End Set
    End Property
    ''' <summary>
    ''' Returns the shared SpecId of RelationshipIndividualToOrganizationEditForm2, so every
    ''' instance reports the same id whatever its values.
    ''' </summary>
    Public Overrides ReadOnly Property [DataFormInstanceID]() As System.Guid
      Get
        Return RelationshipIndividualToOrganizationEditForm2.SpecId
      End Get
    End Property

#Region "--- Data Form Persistence Methods --- "
    ''' <summary>
    ''' Creates a data form item for saving
    ''' </summary>
    Public Overrides Function [ToDataFormItem]() As DataForms.DataFormItem
      ' Saving always goes through BuildDataFormItemForSave, so a key must be written there to
      ' appear in the saved item.
      Return BuildDataFormItemForSave()
    End Function


    ''' <summary>
    ''' Sets the values of this object from the DataFormItem specified
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataForms.DataFormItem)
      ' Copies each key the item holds into its property in a fixed order; a key that is absent,
      ' or that the Try call does not accept, leaves that property unchanged. Loading therefore
      ' merges rather than clears: for example, an item holding only POSITION changes POSITION and
      ' leaves an already loaded CITY in place. dfi must not be Nothing. The scratch variables are
      ' shared across keys, and each is reset before a read so every Try call starts from a
      ' default value.
      Dim tempvb_1 As Object = Nothing ' used for temporary object values
      Dim tempvdfv_1 As DataForms.DataFormFieldValue = Nothing ' for holding temporary DataFormFieldValue object values
      Dim tempvs_1 As String = Nothing ' for temporary string vals

      ' Guid keys are read into a non-nullable Guid and then widened to Nullable on assignment, so
      ' a successful read always gives the property a value.
      Dim ub As Global.System.Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", ub) Then _
        Me.RELATIONSHIPCONSTITUENTID = ub
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", ub) Then _
        Me.RECIPROCALCONSTITUENTID = ub
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", ub) Then _
        Me.RECIPROCALTYPECODEID = ub
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", ub) Then _
        Me.RELATIONSHIPTYPECODEID = ub
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("ORGPRIMARYADDRESSID", ub) Then _
        Me.ORGPRIMARYADDRESSID = ub
      ' tempvdt_1 is not reset between the DateTime keys. It is copied into a property only when
      ' the Try call returns True, so a failed read does not assign the previous key's date.
      Dim tempvdt_1 As Global.System.Nullable(Of Global.System.DateTime)
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPSTARTDATE", tempvdt_1) Then _
        Me.RELATIONSHIPSTARTDATE = tempvdt_1
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPENDDATE", tempvdt_1) Then _
        Me.RELATIONSHIPENDDATE = tempvdt_1
      ' Flags are read into a plain Boolean, so a successful read yields True or False and never
      ' an unset Nullable.
      Dim bx As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("ISCONTACT", bx) Then _
        Me.ISCONTACT = bx
      bx = False
      If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", bx) Then _
        Me.ISPRIMARYCONTACT = bx
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", ub) Then _
        Me.CONTACTTYPECODEID = ub
      ' String keys follow the same pattern, with tempvs_1 reset to Nothing before each read.
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("POSITION", tempvs_1) Then _
        Me.POSITION = tempvs_1
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", tempvs_1) Then _
        Me.CONSTITUENTNAME = tempvs_1
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", tempvs_1) Then _
        Me.RECIPROCALCONSTITUENTNAME = tempvs_1
      bx = False
      If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", bx) Then _
        Me.ISPRIMARYBUSINESS = bx
      bx = False
      If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", bx) Then _
        Me.ISMATCHINGGIFTRELATIONSHIP = bx
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("RELATIONADDRESSID", ub) Then _
        Me.RELATIONADDRESSID = ub
      bx = False
      If dfi.TryGetValueForPropertyAssignment("ADDADDRESS", bx) Then _
        Me.ADDADDRESS = bx
      bx = False
      If dfi.TryGetValueForPropertyAssignment("EDITADDRESS", bx) Then _
        Me.EDITADDRESS = bx
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", ub) Then _
        Me.ADDRESSTYPECODEID = ub
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", tempvs_1) Then _
        Me.ADDRESSBLOCK = tempvs_1
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("CITY", tempvs_1) Then _
        Me.CITY = tempvs_1
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("STATEID", ub) Then _
        Me.STATEID = ub
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("POSTCODE", tempvs_1) Then _
        Me.POSTCODE = tempvs_1
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("COUNTRYID", ub) Then _
        Me.COUNTRYID = ub
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("CART", tempvs_1) Then _
        Me.CART = tempvs_1
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("DPC", tempvs_1) Then _
        Me.DPC = tempvs_1
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("LOT", tempvs_1) Then _
        Me.LOT = tempvs_1
      ' MonthDay keys are read by hand. TryGetValue returns the raw DataFormFieldValue, and the
      ' value is skipped when it is Nothing or DBNull, so in that case STARTDATE keeps its
      ' previous value.
      tempvb_1 = Nothing
      tempvdfv_1 = Nothing
      ' AndAlso short-circuits, so Value is never read from a Nothing field value.
      If dfi.TryGetValue("STARTDATE", tempvdfv_1) AndAlso Not tempvdfv_1 Is Nothing Then
        tempvb_1 = tempvdfv_1.Value
        If Not tempvb_1 Is Nothing AndAlso Not tempvb_1 Is DBNull.Value Then
          ' A string, such as the text BuildDataFormItemForSave produces through ToStorageString,
          ' goes through DataListStringValueToMonthDay. Any other object is cast directly, and one
          ' that cannot convert to MonthDay makes the cast throw.
          If TypeOf tempvb_1 Is String Then
            Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(tempvb_1, String))
          Else
            Me.STARTDATE = CType(tempvb_1, MonthDay) ' for MonthDay, or any type unknown to this code, we simply cast it
          End If
        End If
      End If
      tempvb_1 = Nothing
      tempvdfv_1 = Nothing
      ' ENDDATE repeats the STARTDATE sequence with the same guards, after clearing both scratch
      ' values.
      If dfi.TryGetValue("ENDDATE", tempvdfv_1) AndAlso Not tempvdfv_1 Is Nothing Then
        tempvb_1 = tempvdfv_1.Value
        ' DBNull is checked separately from Nothing because a database null arrives as the
        ' DBNull.Value object, which is not Nothing.
        If Not tempvb_1 Is Nothing AndAlso Not tempvb_1 Is DBNull.Value Then
          If TypeOf tempvb_1 Is String Then
            Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(tempvb_1, String))
          Else
            Me.ENDDATE = CType(tempvb_1, MonthDay) ' for MonthDay, or any type unknown to this code, we simply cast it
          End If
        End If
      End If
      bx = False
      If dfi.TryGetValueForPropertyAssignment("PRIMARY", bx) Then _
        Me.[PRIMARY] = bx
      bx = False
      If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", bx) Then _
        Me.DONOTMAIL = bx
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", tempvs_1) Then _
        Me.SPOUSENAME = tempvs_1
      bx = False
      If dfi.TryGetValueForPropertyAssignment("SPOUSEHASMATCHINGADDRESSES", bx) Then _
        Me.SPOUSEHASMATCHINGADDRESSES = bx
      bx = False
      If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", bx) Then _
        Me.UPDATEMATCHINGSPOUSEADDRESSES = bx
      bx = False
      If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", bx) Then _
        Me.OMITFROMVALIDATION = bx
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", ub) Then _
        Me.COUNTYCODEID = ub
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", ub) Then _
        Me.CONGRESSIONALDISTRICTCODEID = ub
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", ub) Then _
        Me.STATEHOUSEDISTRICTCODEID = ub
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", ub) Then _
        Me.STATESENATEDISTRICTCODEID = ub
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", ub) Then _
        Me.LOCALPRECINCTCODEID = ub
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", ub) Then _
        Me.INFOSOURCECODEID = ub
      ub = Nothing
      If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", ub) Then _
        Me.REGIONCODEID = ub
      ' LASTVALIDATIONATTEMPTDATE reuses tempvdt_1 from the relationship dates without resetting
      ' it; as before, only a successful read assigns.
      If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", tempvdt_1) Then _
        Me.LASTVALIDATIONATTEMPTDATE = tempvdt_1
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", tempvs_1) Then _
        Me.VALIDATIONMESSAGE = tempvs_1
      tempvb_1 = Nothing
      tempvdfv_1 = Nothing
      Dim tempvi_1 As Global.System.Nullable(Of Integer)
      ' CERTIFICATIONDATA uses the manual path. A string goes through DataListStringValueToInt and
      ' anything else is cast to Nullable(Of Integer), while Nothing and DBNull leave the property
      ' unchanged.
      If dfi.TryGetValue("CERTIFICATIONDATA", tempvdfv_1) AndAlso Not tempvdfv_1 Is Nothing Then
        tempvb_1 = tempvdfv_1.Value
        If Not tempvb_1 Is Nothing AndAlso Not tempvb_1 Is DBNull.Value Then
          If TypeOf tempvb_1 Is String Then
            Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(tempvb_1, String))
          Else
            Me.CERTIFICATIONDATA = CType(tempvb_1, Global.System.Nullable(Of Integer))
          End If
        End If
      End If
      If dfi.TryGetValueForPropertyAssignment("NCOALASTSUBMITDATE", tempvdt_1) Then _
        Me.NCOALASTSUBMITDATE = tempvdt_1
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOARETURN", tempvs_1) Then _
        Me.NCOARETURN = tempvs_1
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOAFOOTNOTE", tempvs_1) Then _
        Me.NCOAFOOTNOTE = tempvs_1
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOADPVFOOTNOTE", tempvs_1) Then _
        Me.NCOADPVFOOTNOTE = tempvs_1
      tempvb_1 = Nothing
      tempvdfv_1 = Nothing
      Dim tempvfd_1 As FuzzyDate
      ' NCOAMOVEDATE uses the same Nothing/DBNull guard and string-or-cast split, converting
      ' strings with DataListStringValueToFuzzyDate.
      If dfi.TryGetValue("NCOAMOVEDATE", tempvdfv_1) AndAlso Not tempvdfv_1 Is Nothing Then
        tempvb_1 = tempvdfv_1.Value
        If Not tempvb_1 Is Nothing AndAlso Not tempvb_1 Is DBNull.Value Then
          If TypeOf tempvb_1 Is String Then
            Me.NCOAMOVEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tempvb_1, String))
          Else
            Me.NCOAMOVEDATE = CType(tempvb_1, FuzzyDate)
          End If
        End If
      End If
      bx = False
      If dfi.TryGetValueForPropertyAssignment("NCOADMASUPPRESSION", bx) Then _
        Me.NCOADMASUPPRESSION = bx
      tempvs_1 = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOAMAILGRADE", tempvs_1) Then _
        Me.NCOAMAILGRADE = tempvs_1
      tempvb_1 = Nothing
      tempvdfv_1 = Nothing
      ' The collection value is an Object whose Items member is reached by late binding, so this
      ' needs Option Strict off and a runtime value that exposes Items. Each element is then cast
      ' to DataFormItem by the For Each, and an element of another type makes that cast fail.
      If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", tempvdfv_1) AndAlso Not tempvdfv_1 Is Nothing Then
        tempvb_1 = tempvdfv_1.Value
        If (Not tempvb_1 Is Nothing) AndAlso Not tempvb_1 Is DBNull.Value Then
          ' The late-bound call replaces tempvb_1 with the collection itself. When it returns
          ' Nothing, the array keeps its previous value.
          tempvb_1 = tempvb_1.Items
          If Not tempvb_1 Is Nothing Then
            ' Each element becomes a new ZIPLOOKUPCOUNTRIES_DATAITEM filled by its own SetValues,
            ' and the finished list replaces the whole array. For example, three elements give a
            ' three-element array, and an empty collection gives a zero-length array rather than
            ' Nothing.
            Dim tempvcList_2 As New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
            For Each lvdfi As DataForms.DataFormItem In CType(tempvb_1, IEnumerable)
              Dim ldo As New ZIPLOOKUPCOUNTRIES_DATAITEM
              ldo.SetValues(lvdfi)
              tempvcList_2.Add(ldo)
            Next
            ' ToArray already produces a ZIPLOOKUPCOUNTRIES_DATAITEM array, so the DirectCast on
            ' the next line only narrows the Object variable back to that type.
            tempvb_1 = tempvcList_2.ToArray
            Me.ZIPLOOKUPCOUNTRIES = DirectCast(tempvb_1, RelationshipIndividualToOrganizationEditForm2Data.ZIPLOOKUPCOUNTRIES_DATAITEM())
          End If
        End If
      End If
      tempvb_1 = Nothing
      tempvdfv_1 = Nothing
      ' VALIDATIONCOUNTRIES is built the same way from VALIDATIONCOUNTRIES_DATAITEM rows, and it
      ' also keeps its existing array when Items is Nothing.
      If dfi.TryGetValue("VALIDATIONCOUNTRIES", tempvdfv_1) AndAlso Not tempvdfv_1 Is Nothing Then
        tempvb_1 = tempvdfv_1.Value
        If (Not tempvb_1 Is Nothing) AndAlso Not tempvb_1 Is DBNull.Value Then
          tempvb_1 = tempvb_1.Items
          If Not tempvb_1 Is Nothing Then
            Dim tempvcList_3 As New List(Of VALIDATIONCOUNTRIES_DATAITEM)
            For Each lvdfi As DataForms.DataFormItem In CType(tempvb_1, IEnumerable)
              Dim ldo As New VALIDATIONCOUNTRIES_DATAITEM
              ldo.SetValues(lvdfi)
              tempvcList_3.Add(ldo)
            Next
            tempvb_1 = tempvcList_3.ToArray
            Me.VALIDATIONCOUNTRIES = DirectCast(tempvb_1, RelationshipIndividualToOrganizationEditForm2Data.VALIDATIONCOUNTRIES_DATAITEM())
          End If
        End If
      End If
      ' HASCONTACTS is read after UPDATECONTACTS but, unlike it, is not written on save.
      bx = False
      If dfi.TryGetValueForPropertyAssignment("UPDATECONTACTS", bx) Then _
        Me.UPDATECONTACTS = bx
      bx = False
      If dfi.TryGetValueForPropertyAssignment("HASCONTACTS", bx) Then _
        Me.HASCONTACTS = bx

    End Sub


    ''' <summary>
    ''' Builds this object into a DataFormItem for persistence
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataForms.DataFormItem
      ' Builds a new item on every call and writes only the keys below, in a fixed order. The
      ' identifiers, display names, spouse name and match flag, NCOA results, both country arrays
      ' and HASCONTACTS are never added.
      Dim dfi As New DataForms.DataFormItem
      ' Every value is boxed into this one Object variable. Boxing a Nullable without a value
      ' gives Nothing, so unset nullables and Nothing strings reach SetValueIfNotNull in the same
      ' form.
      Dim tempvAsObject As Object = Nothing

      ' RELATIONSHIPCONSTITUENTID and RECIPROCALCONSTITUENTID, which SetValues reads before this
      ' key, are not written, so the first saved key is RECIPROCALTYPECODEID.
      tempvAsObject = Me.RECIPROCALTYPECODEID
      dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", tempvAsObject)
      tempvAsObject = Me.RELATIONSHIPTYPECODEID
      dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", tempvAsObject)
      tempvAsObject = Me.RELATIONSHIPSTARTDATE
      dfi.SetValueIfNotNull("RELATIONSHIPSTARTDATE", tempvAsObject)
      tempvAsObject = Me.RELATIONSHIPENDDATE
      dfi.SetValueIfNotNull("RELATIONSHIPENDDATE", tempvAsObject)
      tempvAsObject = Me.ISCONTACT
      dfi.SetValueIfNotNull("ISCONTACT", tempvAsObject)
      tempvAsObject = Me.ISPRIMARYCONTACT
      dfi.SetValueIfNotNull("ISPRIMARYCONTACT", tempvAsObject)
      tempvAsObject = Me.CONTACTTYPECODEID
      dfi.SetValueIfNotNull("CONTACTTYPECODEID", tempvAsObject)
      tempvAsObject = Me.POSITION
      dfi.SetValueIfNotNull("POSITION", tempvAsObject)
      tempvAsObject = Me.ISPRIMARYBUSINESS
      dfi.SetValueIfNotNull("ISPRIMARYBUSINESS", tempvAsObject)
      tempvAsObject = Me.ISMATCHINGGIFTRELATIONSHIP
      dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", tempvAsObject)
      tempvAsObject = Me.RELATIONADDRESSID
      dfi.SetValueIfNotNull("RELATIONADDRESSID", tempvAsObject)
      tempvAsObject = Me.ADDADDRESS
      dfi.SetValueIfNotNull("ADDADDRESS", tempvAsObject)
      tempvAsObject = Me.EDITADDRESS
      dfi.SetValueIfNotNull("EDITADDRESS", tempvAsObject)
      tempvAsObject = Me.ADDRESSTYPECODEID
      dfi.SetValueIfNotNull("ADDRESSTYPECODEID", tempvAsObject)
      tempvAsObject = Me.ADDRESSBLOCK
      dfi.SetValueIfNotNull("ADDRESSBLOCK", tempvAsObject)
      tempvAsObject = Me.CITY
      dfi.SetValueIfNotNull("CITY", tempvAsObject)
      tempvAsObject = Me.STATEID
      dfi.SetValueIfNotNull("STATEID", tempvAsObject)
      tempvAsObject = Me.POSTCODE
      dfi.SetValueIfNotNull("POSTCODE", tempvAsObject)
      tempvAsObject = Me.COUNTRYID
      dfi.SetValueIfNotNull("COUNTRYID", tempvAsObject)
      tempvAsObject = Me.CART
      dfi.SetValueIfNotNull("CART", tempvAsObject)
      tempvAsObject = Me.DPC
      dfi.SetValueIfNotNull("DPC", tempvAsObject)
      tempvAsObject = Me.LOT
      dfi.SetValueIfNotNull("LOT", tempvAsObject)
      ' MonthDay values are converted to their storage string before boxing, so the key carries
      ' text rather than the MonthDay itself; SetValues accepts that text through its String
      ' branch.
      tempvAsObject = Me.STARTDATE.ToStorageString
      dfi.SetValueIfNotNull("STARTDATE", tempvAsObject)
      tempvAsObject = Me.ENDDATE.ToStorageString
      dfi.SetValueIfNotNull("ENDDATE", tempvAsObject)
      tempvAsObject = Me.[PRIMARY]
      dfi.SetValueIfNotNull("PRIMARY", tempvAsObject)
      tempvAsObject = Me.DONOTMAIL
      dfi.SetValueIfNotNull("DONOTMAIL", tempvAsObject)
      ' UPDATEMATCHINGSPOUSEADDRESSES is written, while SPOUSENAME and SPOUSEHASMATCHINGADDRESSES,
      ' loaded just before it, are not.
      tempvAsObject = Me.UPDATEMATCHINGSPOUSEADDRESSES
      dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", tempvAsObject)
      tempvAsObject = Me.OMITFROMVALIDATION
      dfi.SetValueIfNotNull("OMITFROMVALIDATION", tempvAsObject)
      tempvAsObject = Me.COUNTYCODEID
      dfi.SetValueIfNotNull("COUNTYCODEID", tempvAsObject)
      tempvAsObject = Me.CONGRESSIONALDISTRICTCODEID
      dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", tempvAsObject)
      tempvAsObject = Me.STATEHOUSEDISTRICTCODEID
      dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", tempvAsObject)
      tempvAsObject = Me.STATESENATEDISTRICTCODEID
      dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", tempvAsObject)
      tempvAsObject = Me.LOCALPRECINCTCODEID
      dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", tempvAsObject)
      tempvAsObject = Me.INFOSOURCECODEID
      dfi.SetValueIfNotNull("INFOSOURCECODEID", tempvAsObject)
      tempvAsObject = Me.REGIONCODEID
      dfi.SetValueIfNotNull("REGIONCODEID", tempvAsObject)
      tempvAsObject = Me.LASTVALIDATIONATTEMPTDATE
      dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", tempvAsObject)
      tempvAsObject = Me.VALIDATIONMESSAGE
      dfi.SetValueIfNotNull("VALIDATIONMESSAGE", tempvAsObject)
      ' CERTIFICATIONDATA is boxed from Nullable(Of Integer), so an unset value reaches
      ' SetValueIfNotNull as Nothing.
      tempvAsObject = Me.CERTIFICATIONDATA
      dfi.SetValueIfNotNull("CERTIFICATIONDATA", tempvAsObject)
      ' UPDATECONTACTS is the last key written, and HASCONTACTS stays load-only.
      tempvAsObject = Me.UPDATECONTACTS
      dfi.SetValueIfNotNull("UPDATECONTACTS", tempvAsObject)


      ' Each call returns a newly built item.
      Return dfi
    End Function
#End Region

    ' --- Inherited Methods --- 
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataForms.DataFormItem)
      ' Item-based loads arriving through the base type use the same key-by-key copy and merge
      ' behaviour as the constructors.
      Me.SetValues(dataFormItem)
    End Sub

#Region "ZIPLOOKUPCOUNTRIES_DATAITEM data item class"
    ''' <summary>
    ''' One row of the ZIPLOOKUPCOUNTRIES list, a country id paired with its name. The outer
    ''' SetValues fills one row per DataFormItem in the list.
    ''' </summary>
    Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM

      Private _COUNTRYID As Global.System.Nullable(Of Global.System.Guid)
      Private _COUNTRYNAME As String

      ' --- Public Properties --- 
      Public Property COUNTRYID() As Global.System.Nullable(Of Global.System.Guid)
        Get
          Return _COUNTRYID
        End Get
        Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
          _COUNTRYID = Value
        End Set
      End Property
      Public Property COUNTRYNAME() As String
        Get
          Return _COUNTRYNAME
        End Get
        Set(ByVal Value As String)
          _COUNTRYNAME = Value
        End Set
      End Property

#Region "--- Data Item Persistence Methods --- "
      ''' <summary>
      ''' Follows the outer SetValues pattern, assigning each key only when the Try call succeeds.
      ''' On a new row, an absent key leaves COUNTRYID unset and COUNTRYNAME Nothing.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataForms.DataFormItem)
        Dim tempvb_1 As Object = Nothing
        Dim tempvdfv_1 As DataForms.DataFormFieldValue = Nothing ' for holding temporary DataFormFieldValue object values
        Dim tempvs_1 As String = Nothing ' for temporary string vals
        Dim tempvdt_1 As Global.System.Nullable(Of Global.System.DateTime)
        Dim ub As Global.System.Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", ub) Then _
          Me.COUNTRYID = ub
        tempvs_1 = Nothing
        If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", tempvs_1) Then _
          Me.COUNTRYNAME = tempvs_1

      End Sub

      ''' <summary>
      ''' Writes both keys of the row into a new item, boxing an unset COUNTRYID to Nothing. The
      ''' outer BuildDataFormItemForSave does not include this list.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataForms.DataFormItem
        Dim dfi As New DataForms.DataFormItem
        Dim tempvAsObject As Object = Nothing
        tempvAsObject = Me.COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", tempvAsObject)
        tempvAsObject = Me.COUNTRYNAME
        dfi.SetValueIfNotNull("COUNTRYNAME", tempvAsObject)
        Return dfi
      End Function
#End Region

    End Class
#End Region

#Region "VALIDATIONCOUNTRIES_DATAITEM data item class"
    ''' <summary>
    ''' One row of the VALIDATIONCOUNTRIES list, pairing a country id with a BROWSABLE flag.
    ''' </summary>
    Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM

      Private _COUNTRYID As Global.System.Nullable(Of Global.System.Guid)
      Private _BROWSABLE As Global.System.Nullable(Of Boolean)

      ' --- Public Properties --- 
      Public Property COUNTRYID() As Global.System.Nullable(Of Global.System.Guid)
        Get
          Return _COUNTRYID
        End Get
        Set(ByVal Value As Global.System.Nullable(Of Global.System.Guid))
          _COUNTRYID = Value
        End Set
      End Property
      Public Property BROWSABLE() As Global.System.Nullable(Of Boolean)
        Get
          Return _BROWSABLE
        End Get
        Set(ByVal Value As Global.System.Nullable(Of Boolean))
          _BROWSABLE = Value
        End Set
      End Property

#Region "--- Data Item Persistence Methods --- "
      ''' <summary>
      ''' BROWSABLE is read through a plain Boolean, so a row that supplies it gets True or False,
      ''' while a row without it keeps Nothing.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataForms.DataFormItem)
        Dim tempvb_1 As Object = Nothing
        Dim tempvdfv_1 As DataForms.DataFormFieldValue = Nothing ' for holding temporary DataFormFieldValue object values
        Dim ub As Global.System.Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", ub) Then _
          Me.COUNTRYID = ub
        Dim bx As Boolean = False
        If dfi.TryGetValueForPropertyAssignment("BROWSABLE", bx) Then _
          Me.BROWSABLE = bx

      End Sub

      ''' <summary>
      ''' Writes the two keys that SetValues reads, in the same order, each boxed so that an unset
      ''' Nullable reaches SetValueIfNotNull as Nothing.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataForms.DataFormItem
        Dim dfi As New DataForms.DataFormItem
        Dim tempvAsObject As Object = Nothing
        tempvAsObject = Me.COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", tempvAsObject)
        tempvAsObject = Me.BROWSABLE
        dfi.SetValueIfNotNull("BROWSABLE", tempvAsObject)
        Return dfi
      End Function
#End Region

    End Class
#End Region

  End Class
End Namespace
