' Holds the field values for the add form identified by IndividualRecordAddForm.SpecId and
' converts them to and from the DataFormItem that the web API exchanges. Values come in through
' the DataFormItem constructors and the SetValuesFromDataFormItem override, which all call
' SetValues. SetValues copies each named field it finds into a private backing field and leaves
' every other field at its declared default. ToDataFormItem goes the other way, building a new
' DataFormItem from the current property values through BuildDataFormItemForSave. Two nested row
' classes hold the entries of the ZIPLOOKUPCOUNTRIES and VALIDATIONCOUNTRIES lists, and each row
' fills itself from one DataFormItem.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Constituent

  ''' <summary>
  ''' The class cannot be subclassed and ties itself to the AddFormData base through three
  ''' overrides: DataFormInstanceID, ToDataFormItem and SetValuesFromDataFormItem.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class IndividualRecordAddFormData
  Inherits Eltelix.DorveTec.WebAPI.AddFormData

#Region "Constants"
    ''' <summary>
    ''' SetValues reads GENDERCODE as a Byte and casts it to this enum, so a stored 2 becomes
    ''' Female. The cast does no range check, so a byte of 7 yields an enum value of 7 that has no
    ''' name.
    ''' </summary>
    Public Enum GENDERCODEVALUES
        Unknown = 0
        Male = 1
        Female = 2
    End Enum
#End Region

#Region "Private variables"
  Private _LASTNAME As String
  Private _FIRSTNAME As String
  Private _MIDDLENAME As String
  Private _MAIDENNAME As String
  Private _NICKNAME As String
  Private _MARITALSTATUSCODEID As Nullable(Of System.Guid)
  Private _TITLECODEID As Nullable(Of System.Guid)
  Private _TITLE2CODEID As Nullable(Of System.Guid)
  Private _SUFFIXCODEID As Nullable(Of System.Guid)
  Private _SUFFIX2CODEID As Nullable(Of System.Guid)
  ''' <summary>
  ''' Starting at Unknown (0) means a form that never supplies GENDERCODE still has a defined enum
  ''' value to save.
  ''' </summary>
  Private _GENDERCODE As GENDERCODEVALUES = GENDERCODEVALUES.Unknown
  ''' <summary>
  ''' BIRTHDATE starts from a FuzzyDate converted from a fixed literal instead of being left at its
  ''' default. BuildDataFormItemForSave calls ToStorageString on it without any check.
  ''' </summary>
  Private _BIRTHDATE As FuzzyDate = CType("00000000",FuzzyDate)
  Private _PICTURE As Byte()
  Private _PICTURETHUMBNAIL As Byte()
  Private _WEBADDRESS As String
  Private _ADDRESS_ADDRESSTYPECODEID As Nullable(Of System.Guid)
  Private _ADDRESS_COUNTRYID As Nullable(Of System.Guid)
  Private _ADDRESS_ADDRESSBLOCK As String
  Private _ADDRESS_CITY As String
  Private _ADDRESS_STATEID As Nullable(Of System.Guid)
  Private _ADDRESS_POSTCODE As String
  ''' <summary>
  ''' Starting these Nullable flags at False instead of Nothing means the property reads False until
  ''' SetValues or a caller assigns it. It also gives the save path a boxed False to write instead
  ''' of Nothing.
  ''' </summary>
  Private _ADDRESS_DONOTMAIL As Nullable(Of Boolean) = False
  Private _ADDRESS_DONOTMAILREASONCODEID As Nullable(Of System.Guid)
  Private _PHONE_PHONETYPECODEID As Nullable(Of System.Guid)
  Private _PHONE_NUMBER As String
  Private _EMAILADDRESS_EMAILADDRESSTYPECODEID As Nullable(Of System.Guid)
  Private _EMAILADDRESS_EMAILADDRESS As String
  Private _SKIP_ADDING_SECURITYGROUPS As Nullable(Of Boolean) = False
  ''' <summary>
  ''' This is a public array field, not a property. It stays Nothing until SetValues finds a
  ''' ZIPLOOKUPCOUNTRIES value with a non-null Items collection, and then it is replaced by a whole
  ''' new array.
  ''' </summary>
  Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
  Private _JOBTITLE As String
  Private _OMITFROMVALIDATION As Nullable(Of Boolean) = False
  Private _DPC As String
  Private _CART As String
  Private _LOT As String
  Private _COUNTYCODEID As Nullable(Of System.Guid)
  Private _CONGRESSIONALDISTRICTCODEID As Nullable(Of System.Guid)
  Private _LASTVALIDATIONATTEMPTDATE As Nullable(Of System.DateTime)
  Private _VALIDATIONMESSAGE As String
  ''' <summary>
  ''' CERTIFICATIONDATA starts at 0, so an untouched instance carries a boxed 0 into the save item
  ''' rather than Nothing.
  ''' </summary>
  Private _CERTIFICATIONDATA As Nullable(Of Integer) = 0
  ''' <summary>
  ''' Like ZIPLOOKUPCOUNTRIES, this is a public array field that SetValues rebuilds as a whole from
  ''' the item's Items collection. It is Nothing until that happens.
  ''' </summary>
  Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
  Private _SKIP_ADDING_SITES As Nullable(Of Boolean) = False
  Private _INFOSOURCECODEID As Nullable(Of System.Guid)
#End Region


    ''' <summary>
    ''' The parameterless constructor leaves every field at its declared default, ready for a caller
    ''' to set properties before ToDataFormItem.
    ''' </summary>
    Public Sub New()
    End Sub

#Region "Friend Sub New"
    ''' <summary>
    ''' This constructor copies values only from reply.DataFormItem; the request argument is not
    ''' read here.
    ''' </summary>
    Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply _
      , ByVal request As ServiceProxy.DataFormLoadRequest)

      ' A missing reply or reply item leaves the object exactly as the parameterless constructor
      ' would, with no exception.
      If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then
        Return
      End If

    Me.SetValues(reply.DataFormItem)
  End Sub

#Region "Public Sub New"
    ''' <summary>
    ''' SetValues returns at once on Nothing, so passing Nothing here gives an object with all
    ''' defaults.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
      Me.SetValues(dfi)
  End Sub

    ''' <summary>
    ''' This constructor hands the XML text to SetValuesFromDataFormItem. It does not call SetValues
    ''' directly.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

#End Region

#Region "Public Properties"

  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property LASTNAME() As String
    Get
      Return _LASTNAME
    End Get
    Set(ByVal value As String)
      _LASTNAME = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property FIRSTNAME() As String
    Get
      Return _FIRSTNAME
    End Get
    Set(ByVal value As String)
      _FIRSTNAME = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property MIDDLENAME() As String
    Get
      Return _MIDDLENAME
    End Get
    Set(ByVal value As String)
      _MIDDLENAME = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property MAIDENNAME() As String
    Get
      Return _MAIDENNAME
    End Get
    Set(ByVal value As String)
      _MAIDENNAME = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property NICKNAME() As String
    Get
      Return _NICKNAME
    End Get
    Set(ByVal value As String)
      _NICKNAME = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Guid
  ''' </summary>
  Public Property MARITALSTATUSCODEID() As Nullable(Of System.Guid)
    Get
      Return _MARITALSTATUSCODEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _MARITALSTATUSCODEID = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Guid
  ''' </summary>
  Public Property TITLECODEID() As Nullable(Of System.Guid)
    Get
      Return _TITLECODEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _TITLECODEID = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Guid
  ''' </summary>
  Public Property TITLE2CODEID() As Nullable(Of System.Guid)
    Get
      Return _TITLE2CODEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _TITLE2CODEID = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Guid
  ''' </summary>
  Public Property SUFFIXCODEID() As Nullable(Of System.Guid)
    Get
      Return _SUFFIXCODEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _SUFFIXCODEID = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Guid
  ''' </summary>
  Public Property SUFFIX2CODEID() As Nullable(Of System.Guid)
    Get
      Return _SUFFIX2CODEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _SUFFIX2CODEID = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Byte
  ''' </summary>
  Public Property GENDERCODE() As GENDERCODEVALUES
    Get
      Return _GENDERCODE
    End Get
    Set(ByVal value As GENDERCODEVALUES)
      _GENDERCODE = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property BIRTHDATE() As FuzzyDate
    Get
      ' The setter stores whatever FuzzyDate it is given. That value is turned into its storage
      ' string only when BuildDataFormItemForSave runs.
      Return _BIRTHDATE
    End Get
    Set(ByVal value As FuzzyDate)
      _BIRTHDATE = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Byte[]
  ''' </summary>
  Public Property PICTURE() As Byte()
    Get
      Return _PICTURE
    End Get
    Set(ByVal value As Byte())
      _PICTURE = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Byte[]
  ''' </summary>
  Public Property PICTURETHUMBNAIL() As Byte()
    Get
      Return _PICTURETHUMBNAIL
    End Get
    Set(ByVal value As Byte())
      _PICTURETHUMBNAIL = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property WEBADDRESS() As String
    Get
      Return _WEBADDRESS
    End Get
    Set(ByVal value As String)
      _WEBADDRESS = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Guid
  ''' </summary>
  Public Property ADDRESS_ADDRESSTYPECODEID() As Nullable(Of System.Guid)
    Get
      Return _ADDRESS_ADDRESSTYPECODEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _ADDRESS_ADDRESSTYPECODEID = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Guid
  ''' </summary>
  Public Property ADDRESS_COUNTRYID() As Nullable(Of System.Guid)
    Get
      Return _ADDRESS_COUNTRYID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _ADDRESS_COUNTRYID = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property ADDRESS_ADDRESSBLOCK() As String
    Get
      Return _ADDRESS_ADDRESSBLOCK
    End Get
    Set(ByVal value As String)
      _ADDRESS_ADDRESSBLOCK = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property ADDRESS_CITY() As String
    Get
      Return _ADDRESS_CITY
    End Get
    Set(ByVal value As String)
      _ADDRESS_CITY = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Guid
  ''' </summary>
  Public Property ADDRESS_STATEID() As Nullable(Of System.Guid)
    Get
      Return _ADDRESS_STATEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _ADDRESS_STATEID = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property ADDRESS_POSTCODE() As String
    Get
      Return _ADDRESS_POSTCODE
    End Get
    Set(ByVal value As String)
      _ADDRESS_POSTCODE = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Boolean
  ''' </summary>
  Public Property ADDRESS_DONOTMAIL() As Nullable(Of Boolean)
    Get
      Return _ADDRESS_DONOTMAIL
    End Get
    Set(ByVal value As Nullable(Of Boolean))
      _ADDRESS_DONOTMAIL = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Guid
  ''' </summary>
  Public Property ADDRESS_DONOTMAILREASONCODEID() As Nullable(Of System.Guid)
    Get
      Return _ADDRESS_DONOTMAILREASONCODEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _ADDRESS_DONOTMAILREASONCODEID = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Guid
  ''' </summary>
  Public Property PHONE_PHONETYPECODEID() As Nullable(Of System.Guid)
    Get
      Return _PHONE_PHONETYPECODEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _PHONE_PHONETYPECODEID = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property PHONE_NUMBER() As String
    Get
      Return _PHONE_NUMBER
    End Get
    Set(ByVal value As String)
      _PHONE_NUMBER = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Guid
  ''' </summary>
  Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As Nullable(Of System.Guid)
    Get
      Return _EMAILADDRESS_EMAILADDRESSTYPECODEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _EMAILADDRESS_EMAILADDRESSTYPECODEID = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property EMAILADDRESS_EMAILADDRESS() As String
    Get
      Return _EMAILADDRESS_EMAILADDRESS
    End Get
    Set(ByVal value As String)
      _EMAILADDRESS_EMAILADDRESS = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Boolean
  ''' </summary>
  Public Property SKIP_ADDING_SECURITYGROUPS() As Nullable(Of Boolean)
    Get
      Return _SKIP_ADDING_SECURITYGROUPS
    End Get
    Set(ByVal value As Nullable(Of Boolean))
      _SKIP_ADDING_SECURITYGROUPS = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property JOBTITLE() As String
    Get
      Return _JOBTITLE
    End Get
    Set(ByVal value As String)
      _JOBTITLE = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Boolean
  ''' </summary>
  Public Property OMITFROMVALIDATION() As Nullable(Of Boolean)
    Get
      Return _OMITFROMVALIDATION
    End Get
    Set(ByVal value As Nullable(Of Boolean))
      _OMITFROMVALIDATION = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property DPC() As String
    Get
      Return _DPC
    End Get
    Set(ByVal value As String)
      _DPC = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property CART() As String
    Get
      Return _CART
    End Get
    Set(ByVal value As String)
      _CART = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property LOT() As String
    Get
      Return _LOT
    End Get
    Set(ByVal value As String)
      _LOT = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Guid
  ''' </summary>
  Public Property COUNTYCODEID() As Nullable(Of System.Guid)
    Get
      Return _COUNTYCODEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _COUNTYCODEID = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Guid
  ''' </summary>
  Public Property CONGRESSIONALDISTRICTCODEID() As Nullable(Of System.Guid)
    Get
      Return _CONGRESSIONALDISTRICTCODEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _CONGRESSIONALDISTRICTCODEID = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.DateTime
  ''' </summary>
  Public Property LASTVALIDATIONATTEMPTDATE() As Nullable(Of System.DateTime)
    Get
      Return _LASTVALIDATIONATTEMPTDATE
    End Get
    Set(ByVal value As Nullable(Of System.DateTime))
      _LASTVALIDATIONATTEMPTDATE = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.String
  ''' </summary>
  Public Property VALIDATIONMESSAGE() As String
    Get
      Return _VALIDATIONMESSAGE
    End Get
    Set(ByVal value As String)
      _VALIDATIONMESSAGE = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Int32
  ''' </summary>
  Public Property CERTIFICATIONDATA() As Nullable(Of Integer)
    Get
      Return _CERTIFICATIONDATA
    End Get
    Set(ByVal value As Nullable(Of Integer))
      _CERTIFICATIONDATA = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Boolean
  ''' </summary>
  Public Property SKIP_ADDING_SITES() As Nullable(Of Boolean)
    Get
      Return _SKIP_ADDING_SITES
    End Get
    Set(ByVal value As Nullable(Of Boolean))
      _SKIP_ADDING_SITES = value
    End Set
  End Property
  ''' <summary>
  ''' Datatype:System.Guid
  ''' </summary>
  Public Property INFOSOURCECODEID() As Nullable(Of System.Guid)
    Get
      Return _INFOSOURCECODEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _INFOSOURCECODEID = value
    End Set
  End Property

  ''' <summary>
  ''' Gets the id of the data form.
  ''' </summary>
  Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
    Get
      ' Returning the form's SpecId lets the base class match this data to the right form
      ' definition when it is sent to the service.
      Return IndividualRecordAddForm.SpecId
    End Get
  End Property
#End Region


#Region "Public Methods"
    ''' <summary>
    ''' Each call builds a new DataFormItem from the current property values, so later property
    ''' changes never alter an item that was already returned.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

#End Region

#Region "Friend methods"
    ''' <summary>
    ''' assign values from a data form item
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)


        ' A Nothing item is ignored, so every constructor that passes one through ends up with an
        ' object holding all its defaults.
        If dfi Is Nothing Then Return


        ' ms, obj and dfv are scratch variables reused across fields. obj and dfv are cleared
        ' before each raw-value read so one field's value cannot leak into the next field.
        Dim ms As Nullable(Of System.DateTime) = Nothing
        Dim obj As Object = Nothing
        Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

        Dim stringVal As String = Nothing
        ' A property is assigned only when the lookup returns True. Fields missing from dfi
        ' therefore keep their current values, which is the declared default on a new instance.
        If dfi.TryGetValueForPropertyAssignment("LASTNAME", stringVal) Then
            Me.LASTNAME = stringVal
        End If

        stringVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", stringVal) Then
            Me.FIRSTNAME = stringVal
        End If

        stringVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", stringVal) Then
            Me.MIDDLENAME = stringVal
        End If

        stringVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", stringVal) Then
            Me.MAIDENNAME = stringVal
        End If

        stringVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("NICKNAME", stringVal) Then
            Me.NICKNAME = stringVal
        End If

        ' Assigning a plain Guid to a Nullable(Of Guid) property always gives it a value. After a
        ' successful lookup the property is never Nothing, even if the item held Guid.Empty.
        Dim guidVal As Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("MARITALSTATUSCODEID", guidVal) Then
            Me.MARITALSTATUSCODEID = guidVal
        End If

        guidVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("TITLECODEID", guidVal) Then
            Me.TITLECODEID = guidVal
        End If

        guidVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("TITLE2CODEID", guidVal) Then
            Me.TITLE2CODEID = guidVal
        End If

        guidVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guidVal) Then
            Me.SUFFIXCODEID = guidVal
        End If

        guidVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SUFFIX2CODEID", guidVal) Then
            Me.SUFFIX2CODEID = guidVal
        End If

        Dim byteVal As Byte = 0
        If dfi.TryGetValueForPropertyAssignment("GENDERCODE", byteVal) Then
            ' CType from Byte to the enum maps by number, for example 1 becomes Male and 0 becomes
            ' Unknown.
            Me.GENDERCODE = CType(byteVal, GENDERCODEVALUES)
        End If

        obj = Nothing
        dfv = Nothing
        ' BIRTHDATE takes the raw field value instead of a typed lookup, because the value may
        ' arrive either as a string or as a FuzzyDate. A Nothing or DBNull value leaves the
        ' property unchanged.
        If dfi.TryGetValue("BIRTHDATE", dfv) Then
            If dfv IsNot Nothing Then
                obj = dfv.Value
                If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
                    If TypeOf obj Is String Then
                        ' String values go through DataListUtility to become a FuzzyDate. Any
                        ' other type is cast directly, and that cast throws if the value is not
                        ' convertible.
                        Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(obj, String))
                        'FuzzyDate is a string, so requires casting
                    Else
                        Me.BIRTHDATE = CType(obj, FuzzyDate)
                    End If
                End If
            End If
        End If

        obj = Nothing
        dfv = Nothing
        ' PICTURE and PICTURETHUMBNAIL accept either a string, which DataListUtility converts to
        ' bytes, or a value that is already a byte array. Nothing or DBNull keeps the current
        ' array.
        If dfi.TryGetValue("PICTURE", dfv) Then
            If dfv IsNot Nothing Then
                obj = dfv.Value
                If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
                    If TypeOf obj Is String Then
                        Me.PICTURE = DataListUtility.DataListStringValueToByteArray(CType(obj, String))
                    Else
                        Me.PICTURE = CType(obj, Byte())
                    End If
                End If
            End If
        End If

        obj = Nothing
        dfv = Nothing
        If dfi.TryGetValue("PICTURETHUMBNAIL", dfv) Then
            If dfv IsNot Nothing Then
                obj = dfv.Value
                If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
                    If TypeOf obj Is String Then
                        Me.PICTURETHUMBNAIL = DataListUtility.DataListStringValueToByteArray(CType(obj, String))
                    Else
                        Me.PICTURETHUMBNAIL = CType(obj, Byte())
                    End If
                End If
            End If
        End If

        stringVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", stringVal) Then
            Me.WEBADDRESS = stringVal
        End If

        guidVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", guidVal) Then
            Me.ADDRESS_ADDRESSTYPECODEID = guidVal
        End If

        guidVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", guidVal) Then
            Me.ADDRESS_COUNTRYID = guidVal
        End If

        stringVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", stringVal) Then
            Me.ADDRESS_ADDRESSBLOCK = stringVal
        End If

        stringVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", stringVal) Then
            Me.ADDRESS_CITY = stringVal
        End If

        guidVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", guidVal) Then
            Me.ADDRESS_STATEID = guidVal
        End If

        ' The postcode is read from the raw field value, and CType(obj, String) converts any
        ' non-string value to text. For example, a boxed 12345 becomes "12345".
        obj = Nothing
        dfv = Nothing
        If dfi.TryGetValue("ADDRESS_POSTCODE", dfv) Then
            If dfv IsNot Nothing Then
                obj = dfv.Value
                If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
                    If TypeOf obj Is String Then
                        Me.ADDRESS_POSTCODE = CType(obj, String)
                    Else
                        Me.ADDRESS_POSTCODE = CType(obj, String)
                    End If
                End If
            End If
        End If

        ' boolVal is a plain Boolean, so a successful lookup always sets ADDRESS_DONOTMAIL to True
        ' or False and never back to Nothing.
        Dim boolVal As Boolean = False
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", boolVal) Then
            Me.ADDRESS_DONOTMAIL = boolVal
        End If

        guidVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", guidVal) Then
            Me.ADDRESS_DONOTMAILREASONCODEID = guidVal
        End If

        guidVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PHONE_PHONETYPECODEID", guidVal) Then
            Me.PHONE_PHONETYPECODEID = guidVal
        End If

        stringVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("PHONE_NUMBER", stringVal) Then
            Me.PHONE_NUMBER = stringVal
        End If

        guidVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", guidVal) Then
            Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = guidVal
        End If

        stringVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", stringVal) Then
            Me.EMAILADDRESS_EMAILADDRESS = stringVal
        End If

        boolVal = False
        If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", boolVal) Then
            Me.SKIP_ADDING_SECURITYGROUPS = boolVal
        End If

        obj = Nothing
        dfv = Nothing
        ' ZIPLOOKUPCOUNTRIES holds a collection value. Each element becomes one
        ' ZIPLOOKUPCOUNTRIES_DATAITEM row, and the array is replaced only when both the value and
        ' its Items are non-null.
        If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dfv) Then
            If dfv IsNot Nothing Then
                obj = dfv.Value
                If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
                    ' obj is typed Object, so Items is resolved at run time by late binding. The
                    ' field value must expose an Items member, or this line throws.
                    obj = obj.Items
                    If obj IsNot Nothing Then
                        Dim listOfItems As New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
                        Dim listItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                        Dim dataListRowItem As ZIPLOOKUPCOUNTRIES_DATAITEM
                        ' Each element is cast to DataFormItem as the loop runs, so an element of
                        ' another type throws InvalidCastException and leaves the field as it was.
                        ' For example, three Items give a three-element array in the same order.
                        For Each listItem In CType(obj, IEnumerable)
                            dataListRowItem = New ZIPLOOKUPCOUNTRIES_DATAITEM()
                            dataListRowItem.SetValues(listItem)
                            listOfItems.Add(dataListRowItem)
                        Next
                        ' The whole list is copied into a new array, so any array set earlier is
                        ' replaced, never merged. An empty Items collection gives an empty array,
                        ' not Nothing.
                        obj = listOfItems.ToArray()
                        ZIPLOOKUPCOUNTRIES = CType(obj, ZIPLOOKUPCOUNTRIES_DATAITEM())
                    End If
                End If
            End If
        End If

        stringVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("JOBTITLE", stringVal) Then
            Me.JOBTITLE = stringVal
        End If

        boolVal = False
        If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", boolVal) Then
            Me.OMITFROMVALIDATION = boolVal
        End If

        stringVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("DPC", stringVal) Then
            Me.DPC = stringVal
        End If

        stringVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("CART", stringVal) Then
            Me.CART = stringVal
        End If

        stringVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("LOT", stringVal) Then
            Me.LOT = stringVal
        End If

        guidVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", guidVal) Then
            Me.COUNTYCODEID = guidVal
        End If

        guidVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", guidVal) Then
            Me.CONGRESSIONALDISTRICTCODEID = guidVal
        End If

        ' ms is a Nullable(Of DateTime) passed straight to the lookup, so this is the one field
        ' that a successful lookup can set back to Nothing.
        If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", ms) Then
            Me.LASTVALIDATIONATTEMPTDATE = ms
        End If

        stringVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", stringVal) Then
            Me.VALIDATIONMESSAGE = stringVal
        End If

        obj = Nothing
        dfv = Nothing
        ' CERTIFICATIONDATA accepts a string, parsed by DataListUtility, or a boxed integer, which
        ' unboxes directly into Nullable(Of Integer). Nothing or DBNull keeps the default of 0.
        If dfi.TryGetValue("CERTIFICATIONDATA", dfv) Then
            If dfv IsNot Nothing Then
                obj = dfv.Value
                If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
                    If TypeOf obj Is String Then
                        Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(obj, String))
                    Else
                        Me.CERTIFICATIONDATA = CType(obj, Nullable(Of Integer))
                    End If
                End If
            End If
        End If

        obj = Nothing
        dfv = Nothing
        ' VALIDATIONCOUNTRIES is rebuilt exactly like ZIPLOOKUPCOUNTRIES. Its Items are
        ' late-bound, each element becomes one VALIDATIONCOUNTRIES_DATAITEM, and a new array
        ' replaces the field.
        If dfi.TryGetValue("VALIDATIONCOUNTRIES", dfv) Then
            If dfv IsNot Nothing Then
                obj = dfv.Value
                If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
                    obj = obj.Items
                    If obj IsNot Nothing Then
                        Dim listOfItems As New List(Of VALIDATIONCOUNTRIES_DATAITEM)
                        Dim listItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                        Dim dataListRowItem As VALIDATIONCOUNTRIES_DATAITEM
                        For Each listItem In CType(obj, IEnumerable)
                            dataListRowItem = New VALIDATIONCOUNTRIES_DATAITEM()
                            dataListRowItem.SetValues(listItem)
                            listOfItems.Add(dataListRowItem)
                        Next
                        obj = listOfItems.ToArray()
                        VALIDATIONCOUNTRIES = CType(obj, VALIDATIONCOUNTRIES_DATAITEM())
                    End If
                End If
            End If
        End If

        boolVal = False
        If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", boolVal) Then
            Me.SKIP_ADDING_SITES = boolVal
        End If

        guidVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", guidVal) Then
            Me.INFOSOURCECODEID = guidVal
        End If

    End Sub
#End Region

#Region "Private methods"

    Private Function BuildDataFormItemForSave() As DataFormItem
    ' Every field is written under the same name that SetValues reads. An item built here and
    ' passed back through SetValues therefore restores those properties.
    Dim resultItem As New DataFormItem
    ' value is typed Object, so each property is boxed before it is handed to SetValueIfNotNull.
    Dim value As Object = Nothing

    value = LASTNAME
    resultItem.SetValueIfNotNull("LASTNAME", value)

    value = FIRSTNAME
    resultItem.SetValueIfNotNull("FIRSTNAME", value)

    value = MIDDLENAME
    resultItem.SetValueIfNotNull("MIDDLENAME", value)

    value = MAIDENNAME
    resultItem.SetValueIfNotNull("MAIDENNAME", value)

    value = NICKNAME
    resultItem.SetValueIfNotNull("NICKNAME", value)

    ' Boxing a Nullable that has no value yields Nothing. Unset GUID, Boolean, Integer and
    ' DateTime properties therefore reach SetValueIfNotNull as Nothing, just like unset strings.
    value = MARITALSTATUSCODEID
    resultItem.SetValueIfNotNull("MARITALSTATUSCODEID", value)

    value = TITLECODEID
    resultItem.SetValueIfNotNull("TITLECODEID", value)

    value = TITLE2CODEID
    resultItem.SetValueIfNotNull("TITLE2CODEID", value)

    value = SUFFIXCODEID
    resultItem.SetValueIfNotNull("SUFFIXCODEID", value)

    value = SUFFIX2CODEID
    resultItem.SetValueIfNotNull("SUFFIX2CODEID", value)

    ' GENDERCODE is an enum and can never be Nothing, so it is always boxed as a real value,
    ' Unknown (0) at the very least.
    value = GENDERCODE
    resultItem.SetValueIfNotNull("GENDERCODE", value)

    ' BIRTHDATE is written in its storage-string form rather than as the FuzzyDate itself. On
    ' reading, SetValues turns such a string back with
    ' DataListUtility.DataListStringValueToFuzzyDate.
    value = BIRTHDATE.ToStorageString()
    resultItem.SetValueIfNotNull("BIRTHDATE", value)

    ' The byte arrays are passed by reference into the item, so changing PICTURE's contents
    ' afterwards is seen through the built item.
    value = PICTURE
    resultItem.SetValueIfNotNull("PICTURE", value)

    value = PICTURETHUMBNAIL
    resultItem.SetValueIfNotNull("PICTURETHUMBNAIL", value)

    value = WEBADDRESS
    resultItem.SetValueIfNotNull("WEBADDRESS", value)

    value = ADDRESS_ADDRESSTYPECODEID
    resultItem.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", value)

    value = ADDRESS_COUNTRYID
    resultItem.SetValueIfNotNull("ADDRESS_COUNTRYID", value)

    value = ADDRESS_ADDRESSBLOCK
    resultItem.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", value)

    value = ADDRESS_CITY
    resultItem.SetValueIfNotNull("ADDRESS_CITY", value)

    value = ADDRESS_STATEID
    resultItem.SetValueIfNotNull("ADDRESS_STATEID", value)

    value = ADDRESS_POSTCODE
    resultItem.SetValueIfNotNull("ADDRESS_POSTCODE", value)

    ' Because ADDRESS_DONOTMAIL and the other flags default to False, they are written as False
    ' unless a caller explicitly set them to Nothing.
    value = ADDRESS_DONOTMAIL
    resultItem.SetValueIfNotNull("ADDRESS_DONOTMAIL", value)

    value = ADDRESS_DONOTMAILREASONCODEID
    resultItem.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", value)

    value = PHONE_PHONETYPECODEID
    resultItem.SetValueIfNotNull("PHONE_PHONETYPECODEID", value)

    value = PHONE_NUMBER
    resultItem.SetValueIfNotNull("PHONE_NUMBER", value)

    value = EMAILADDRESS_EMAILADDRESSTYPECODEID
    resultItem.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", value)

    value = EMAILADDRESS_EMAILADDRESS
    resultItem.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", value)

    value = SKIP_ADDING_SECURITYGROUPS
    resultItem.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", value)

    value = JOBTITLE
    resultItem.SetValueIfNotNull("JOBTITLE", value)

    value = OMITFROMVALIDATION
    resultItem.SetValueIfNotNull("OMITFROMVALIDATION", value)

    value = DPC
    resultItem.SetValueIfNotNull("DPC", value)

    value = CART
    resultItem.SetValueIfNotNull("CART", value)

    value = LOT
    resultItem.SetValueIfNotNull("LOT", value)

    value = COUNTYCODEID
    resultItem.SetValueIfNotNull("COUNTYCODEID", value)

    value = CONGRESSIONALDISTRICTCODEID
    resultItem.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", value)

    value = LASTVALIDATIONATTEMPTDATE
    resultItem.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", value)

    value = VALIDATIONMESSAGE
    resultItem.SetValueIfNotNull("VALIDATIONMESSAGE", value)

    value = CERTIFICATIONDATA
    resultItem.SetValueIfNotNull("CERTIFICATIONDATA", value)

    value = SKIP_ADDING_SITES
    resultItem.SetValueIfNotNull("SKIP_ADDING_SITES", value)

    value = INFOSOURCECODEID
    resultItem.SetValueIfNotNull("INFOSOURCECODEID", value)


    ' The result holds only the scalar fields listed above. Every call returns a new item.
    Return resultItem
    End Function
#End Region

  ''' <param name="dataFormItem">The data form item to get values from</param>
  Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    ' Base-class callers get the same mapping as the constructors, including the early return when
    ' dataFormItem is Nothing.
    Me.SetValues(dataFormItem)
  End Sub

  ''' <summary>
  ''' Each instance is one row of the ZIPLOOKUPCOUNTRIES list. It is built by the outer SetValues,
  ''' one row per element of the field's Items collection.
  ''' </summary>
  Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM
    Private _COUNTRYID As Nullable(Of System.Guid)
    Private _COUNTRYNAME As String


#Region "Public Properties"
    ''' <summary>
    ''' Datatype:System.Guid
    ''' </summary>
    Public Property COUNTRYID() As Nullable(Of System.Guid)
      Get
        Return _COUNTRYID
      End Get
      Set(ByVal Value As Nullable(Of System.Guid))
        _COUNTRYID = Value
      End Set
    End Property
    ''' <summary>
    ''' Datatype:System.String
    ''' </summary>
    Public Property COUNTRYNAME() As String
      Get
        Return _COUNTRYNAME
      End Get
      Set(ByVal Value As String)
        _COUNTRYNAME = Value
      End Set
    End Property
#End Region

#Region "Friend methods"
    ''' <summary>
    ''' assign values from a data list item
    ''' </summary>
    ''' <remarks>
    ''' This method should generally not be called by pace web client application code
    ''' </remarks>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

    ' Unlike the outer SetValues, this method has no Nothing check. dfi must be a real item, or
    ' the first lookup throws NullReferenceException.
    Dim stringVal As String = Nothing

    Dim guidVal As Guid = Guid.Empty
    ' As in the outer class, a property is set only on a successful lookup. A row item that lacks
    ' COUNTRYID or COUNTRYNAME leaves that property Nothing.
    If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidVal) Then
      Me.COUNTRYID = guidVal
    End If

    stringVal = Nothing
    If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", stringVal) Then
      Me.COUNTRYNAME = stringVal
    End If


    End Sub
#End Region

#Region "Internal methods"

    ''' <summary>
    ''' This builds a one-row item with COUNTRYID and COUNTRYNAME under the same names SetValues
    ''' reads. Unset values box to Nothing before SetValueIfNotNull.
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As DataFormItem
    Dim resultItem As New DataFormItem
    Dim value As Object = Nothing

    value = COUNTRYID
    resultItem.SetValueIfNotNull("COUNTRYID", value)

    value = COUNTRYNAME
    resultItem.SetValueIfNotNull("COUNTRYNAME", value)


    Return resultItem
    End Function
#End Region
  End Class

  ''' <summary>
  ''' Each instance is one row of the VALIDATIONCOUNTRIES list, filled by the outer SetValues from
  ''' one element of that field's Items collection.
  ''' </summary>
  Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM
    Private _COUNTRYID As Nullable(Of System.Guid)
    Private _BROWSABLE As Nullable(Of System.Boolean)


#Region "Public Properties"
    ''' <summary>
    ''' Datatype:System.Guid
    ''' </summary>
    Public Property COUNTRYID() As Nullable(Of System.Guid)
      Get
        Return _COUNTRYID
      End Get
      Set(ByVal Value As Nullable(Of System.Guid))
        _COUNTRYID = Value
      End Set
    End Property
    ''' <summary>
    ''' Datatype:System.Boolean
    ''' </summary>
    Public Property BROWSABLE() As Nullable(Of System.Boolean)
      Get
        Return _BROWSABLE
      End Get
      Set(ByVal Value As Nullable(Of System.Boolean))
        _BROWSABLE = Value
      End Set
    End Property
#End Region

#Region "Friend methods"
    ''' <summary>
    ''' assign values from a data list item
    ''' </summary>
    ''' <remarks>
    ''' This method should generally not be called by pace web client application code
    ''' </remarks>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

    ' dfi must not be Nothing here, because the lookups run without any guard.
    Dim guidVal As Guid = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidVal) Then
      Me.COUNTRYID = guidVal
    End If

    Dim boolVal As Boolean = False
    ' boolVal is a plain Boolean, so a found BROWSABLE always becomes True or False. A missing one
    ' leaves the property Nothing.
    If dfi.TryGetValueForPropertyAssignment("BROWSABLE", boolVal) Then
      Me.BROWSABLE = boolVal
    End If


    End Sub
#End Region

#Region "Internal methods"

    ''' <summary>
    ''' The row is written back under COUNTRYID and BROWSABLE, the same names SetValues reads. A
    ''' BROWSABLE that was never set boxes to Nothing.
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As DataFormItem
    Dim resultItem As New DataFormItem
    Dim value As Object = Nothing

    value = COUNTRYID
    resultItem.SetValueIfNotNull("COUNTRYID", value)

    value = BROWSABLE
    resultItem.SetValueIfNotNull("BROWSABLE", value)


    Return resultItem
    End Function
#End Region
  End Class

  End Class

End Namespace
