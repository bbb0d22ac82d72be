' Holds the values of an organization add form as typed properties and converts them to and from
' the loosely typed DataFormItem that the web API exchanges. Values come in through the reply and
' DataFormItem constructors and through SetValuesFromDataFormItem, each of which passes the item
' to SetValues, which reads it field by field under fixed key strings. Values go out through
' ToDataFormItem, which calls BuildDataFormItemForSave to write the same keys back. Every key
' appears once in SetValues and once in the save builder, so renaming a property means changing
' both strings. Two nested row classes carry the ZIPLOOKUPCOUNTRIES and VALIDATIONCOUNTRIES
' collections, and each has its own SetValues and save builder.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports BBWebServiceProxy = Eltelix.DorveTec.WebAPI.ServiceProxy
Imports BBData = Eltelix.DorveTec.XmlTypes

Namespace AddForms.Constituent
''' <summary>
''' Sealed form-data class that inherits the AddFormData base, which supplies the XML-string loading
''' path used by one constructor; DataFormInstanceID ties every instance to
''' OrganizationAddForm.SpecId.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class OrganizationAddFormData
  Inherits AddFormData

#Region "Properties"
  ''' <summary>
  ''' When one of these backing fields is Nothing, it reaches SetValueIfNotNull as Nothing on save,
  ''' because an empty Nullable boxes to a Nothing reference when assigned to Object.
  ''' </summary>
  Private _NAME As String
  Private _WEBADDRESS As String
  Private _PICTURE As Byte()
  Private _PICTURETHUMBNAIL As Byte()
  Private _INDUSTRYCODEID As System.Nullable(Of System.Guid)
  ''' <summary>
  ''' Starts at 0 rather than Nothing, so a new instance hands NUMEMPLOYEES = 0 to the save builder
  ''' unless a caller sets it to Nothing or SetValues reads another value.
  ''' </summary>
  Private _NUMEMPLOYEES As System.Nullable(Of Integer) = 0
  Private _NUMSUBSIDIARIES As System.Nullable(Of Integer) = 0
  Private _PARENTCORPID As System.Nullable(Of System.Guid)
  Private _ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
  Private _ADDRESS_ADDRESSBLOCK As String
  Private _ADDRESS_CITY As String
  Private _ADDRESS_STATEID As System.Nullable(Of System.Guid)
  Private _ADDRESS_POSTCODE As String
  Private _ADDRESS_COUNTRYID As System.Nullable(Of System.Guid)
  ''' <summary>
  ''' Starts at False, so ADDRESS_DONOTMAIL has a value on save even when never set; the same holds
  ''' for the other four Boolean fields initialized to False, and for the three Integer fields
  ''' initialized to 0.
  ''' </summary>
  Private _ADDRESS_DONOTMAIL As System.Nullable(Of Boolean) = False
  Private _ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
  Private _PHONE_PHONETYPECODEID As System.Nullable(Of System.Guid)
  Private _PHONE_NUMBER As String
  Private _EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
  Private _EMAILADDRESS_EMAILADDRESS As String
  Private _SKIP_ADDING_SECURITYGROUPS As System.Nullable(Of Boolean) = False

  ''' <summary>
  ''' Public field rather than property. When the source item carries this collection, SetValues
  ''' replaces the whole array; otherwise the field keeps whatever it held before.
  ''' </summary>
  Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
  Private _OMITFROMVALIDATION As System.Nullable(Of Boolean) = False
  Private _DPC As String
  Private _CART As String
  Private _LOT As String
  Private _COUNTYCODEID As System.Nullable(Of System.Guid)
  Private _CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
  ''' <summary>
  ''' Nullable date that SetValues loads through a Nullable local, so this field is the one loaded
  ''' value that can stay Nothing after a successful lookup.
  ''' </summary>
  Private _LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)
  Private _VALIDATIONMESSAGE As String
  Private _CERTIFICATIONDATA As System.Nullable(Of Integer) = 0
  ''' <summary>
  ''' Public field filled the same way as ZIPLOOKUPCOUNTRIES, one VALIDATIONCOUNTRIES_DATAITEM per
  ''' source row.
  ''' </summary>
  Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
  Private _ISPRIMARY As System.Nullable(Of Boolean) = False
  Private _SKIP_ADDING_SITES As System.Nullable(Of Boolean) = False
  Private _INFOSOURCECODEID As System.Nullable(Of System.Guid)
#End Region

  ''' <summary>
  ''' Leaves every field at its declared default: 0 for the three Integer fields, False for the five
  ''' Boolean fields, and Nothing for everything else.
  ''' </summary>
  Public Sub New()
    MyBase.New
  End Sub

  ''' <summary>
  ''' Loads from a form-load reply. If the reply or its DataFormItem is Nothing, SetValues is
  ''' skipped and the instance keeps its defaults instead of throwing.
  ''' </summary>
  Friend Sub New(ByVal reply As BBWebServiceProxy.DataFormLoadReply, ByVal request As BBWebServiceProxy.DataFormLoadRequest)
    MyBase.New
    If ((Not (reply) Is Nothing) _
                AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
      Me.SetValues(reply.DataFormItem)
    End If

  End Sub

  ''' <summary>
  ''' Passes dfi straight to SetValues, which returns at once for Nothing, so a Nothing argument
  ''' yields a default instance.
  ''' </summary>
  Public Sub New(ByVal dfi As DataFormItem)
    MyBase.New
    Me.SetValues(dfi)
  End Sub

  ''' <summary>
  ''' Takes the item as XML text and hands it to the base class's string overload of
  ''' SetValuesFromDataFormItem instead of parsing it here.
  ''' </summary>
  Public Sub New(ByVal dataFormItemXml As String)
    MyBase.New
    MyBase.SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

#Region "Public Properties"
  Public Property NAME() As String
    Get
      Return _NAME
    End Get
    Set(ByVal value As String)
      _NAME = value
    End Set
  End Property

  Public Property WEBADDRESS() As String
    Get
      Return _WEBADDRESS
    End Get
    Set(ByVal value As String)
      _WEBADDRESS = value
    End Set
  End Property

  ''' <summary>
  ''' Stores and returns the array reference as given, with no copy, so later changes to the
  ''' caller's array show through this property.
  ''' </summary>
  Public Property PICTURE() As Byte()
    Get
      Return _PICTURE
    End Get
    Set(ByVal value() As Byte)
      _PICTURE = value
    End Set
  End Property

  Public Property PICTURETHUMBNAIL() As Byte()
    Get
      Return _PICTURETHUMBNAIL
    End Get
    Set(ByVal value() As Byte)
      _PICTURETHUMBNAIL = value
    End Set
  End Property

  Public Property INDUSTRYCODEID() As System.Nullable(Of System.Guid)
    Get
      Return _INDUSTRYCODEID
    End Get
    Set(ByVal value As System.Nullable(Of System.Guid))
      _INDUSTRYCODEID = value
    End Set
  End Property

  Public Property NUMEMPLOYEES() As System.Nullable(Of Integer)
    Get
      Return _NUMEMPLOYEES
    End Get
    Set(ByVal value As System.Nullable(Of Integer))
      _NUMEMPLOYEES = value
    End Set
  End Property

  Public Property NUMSUBSIDIARIES() As System.Nullable(Of Integer)
    Get
      Return _NUMSUBSIDIARIES
    End Get
    Set(ByVal value As System.Nullable(Of Integer))
      _NUMSUBSIDIARIES = value
    End Set
  End Property

  Public Property PARENTCORPID() As System.Nullable(Of System.Guid)
    Get
      Return _PARENTCORPID
    End Get
    Set(ByVal value As System.Nullable(Of System.Guid))
      _PARENTCORPID = value
    End Set
  End Property

  Public Property ADDRESS_ADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
    Get
      Return _ADDRESS_ADDRESSTYPECODEID
    End Get
    Set(ByVal value As System.Nullable(Of System.Guid))
      _ADDRESS_ADDRESSTYPECODEID = value
    End Set
  End Property

  Public Property ADDRESS_ADDRESSBLOCK() As String
    Get
      Return _ADDRESS_ADDRESSBLOCK
    End Get
    Set(ByVal value As String)
      _ADDRESS_ADDRESSBLOCK = value
    End Set
  End Property

  Public Property ADDRESS_CITY() As String
    Get
      Return _ADDRESS_CITY
    End Get
    Set(ByVal value As String)
      _ADDRESS_CITY = value
    End Set
  End Property

  Public Property ADDRESS_STATEID() As System.Nullable(Of System.Guid)
    Get
      Return _ADDRESS_STATEID
    End Get
    Set(ByVal value As System.Nullable(Of System.Guid))
      _ADDRESS_STATEID = value
    End Set
  End Property

  Public Property ADDRESS_POSTCODE() As String
    Get
      Return _ADDRESS_POSTCODE
    End Get
    Set(ByVal value As String)
      _ADDRESS_POSTCODE = value
    End Set
  End Property

  Public Property ADDRESS_COUNTRYID() As System.Nullable(Of System.Guid)
    Get
      Return _ADDRESS_COUNTRYID
    End Get
    Set(ByVal value As System.Nullable(Of System.Guid))
      _ADDRESS_COUNTRYID = value
    End Set
  End Property

  ''' <summary>
  ''' Boolean field.
  ''' </summary>
  Public Property ADDRESS_DONOTMAIL() As System.Nullable(Of Boolean)
    Get
      Return _ADDRESS_DONOTMAIL
    End Get
    Set(ByVal value As System.Nullable(Of Boolean))
      _ADDRESS_DONOTMAIL = value
    End Set
  End Property

  Public Property ADDRESS_DONOTMAILREASONCODEID() As System.Nullable(Of System.Guid)
    Get
      Return _ADDRESS_DONOTMAILREASONCODEID
    End Get
    Set(ByVal value As System.Nullable(Of System.Guid))
      _ADDRESS_DONOTMAILREASONCODEID = value
    End Set
  End Property

  Public Property PHONE_PHONETYPECODEID() As System.Nullable(Of System.Guid)
    Get
      Return _PHONE_PHONETYPECODEID
    End Get
    Set(ByVal value As System.Nullable(Of System.Guid))
      _PHONE_PHONETYPECODEID = value
    End Set
  End Property

  Public Property PHONE_NUMBER() As String
    Get
      Return _PHONE_NUMBER
    End Get
    Set(ByVal value As String)
      _PHONE_NUMBER = value
    End Set
  End Property

  Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
    Get
      Return _EMAILADDRESS_EMAILADDRESSTYPECODEID
    End Get
    Set(ByVal value As System.Nullable(Of System.Guid))
      _EMAILADDRESS_EMAILADDRESSTYPECODEID = value
    End Set
  End Property

  Public Property EMAILADDRESS_EMAILADDRESS() As String
    Get
      Return _EMAILADDRESS_EMAILADDRESS
    End Get
    Set(ByVal value As String)
      _EMAILADDRESS_EMAILADDRESS = value
    End Set
  End Property

  ''' <summary>
  ''' Boolean field.
  ''' </summary>
  Public Property SKIP_ADDING_SECURITYGROUPS() As System.Nullable(Of Boolean)
    Get
      Return _SKIP_ADDING_SECURITYGROUPS
    End Get
    Set(ByVal value As System.Nullable(Of Boolean))
      _SKIP_ADDING_SECURITYGROUPS = value
    End Set
  End Property

  ''' <summary>
  ''' Boolean field.
  ''' </summary>
  Public Property OMITFROMVALIDATION() As System.Nullable(Of Boolean)
    Get
      Return _OMITFROMVALIDATION
    End Get
    Set(ByVal value As System.Nullable(Of Boolean))
      _OMITFROMVALIDATION = value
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

  Public Property CART() As String
    Get
      Return _CART
    End Get
    Set(ByVal value As String)
      _CART = value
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

  Public Property COUNTYCODEID() As System.Nullable(Of System.Guid)
    Get
      Return _COUNTYCODEID
    End Get
    Set(ByVal value As System.Nullable(Of System.Guid))
      _COUNTYCODEID = value
    End Set
  End Property

  Public Property CONGRESSIONALDISTRICTCODEID() As System.Nullable(Of System.Guid)
    Get
      Return _CONGRESSIONALDISTRICTCODEID
    End Get
    Set(ByVal value As System.Nullable(Of System.Guid))
      _CONGRESSIONALDISTRICTCODEID = value
    End Set
  End Property

  Public Property LASTVALIDATIONATTEMPTDATE() As System.Nullable(Of Date)
    Get
      Return _LASTVALIDATIONATTEMPTDATE
    End Get
    Set(ByVal value As System.Nullable(Of Date))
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

  Public Property CERTIFICATIONDATA() As System.Nullable(Of Integer)
    Get
      Return _CERTIFICATIONDATA
    End Get
    Set(ByVal value As System.Nullable(Of Integer))
      _CERTIFICATIONDATA = value
    End Set
  End Property

  ''' <summary>
  ''' Boolean field.
  ''' </summary>
  Public Property ISPRIMARY() As System.Nullable(Of Boolean)
    Get
      Return _ISPRIMARY
    End Get
    Set(ByVal value As System.Nullable(Of Boolean))
      _ISPRIMARY = value
    End Set
  End Property

  ''' <summary>
  ''' Boolean field.
  ''' </summary>
  Public Property SKIP_ADDING_SITES() As System.Nullable(Of Boolean)
    Get
      Return _SKIP_ADDING_SITES
    End Get
    Set(ByVal value As System.Nullable(Of Boolean))
      _SKIP_ADDING_SITES = value
    End Set
  End Property

  Public Property INFOSOURCECODEID() As System.Nullable(Of System.Guid)
    Get
      Return _INFOSOURCECODEID
    End Get
    Set(ByVal value As System.Nullable(Of System.Guid))
      _INFOSOURCECODEID = value
    End Set
  End Property
#End Region

  ''' <summary>
  ''' Identifies which form spec this data belongs to by returning OrganizationAddForm.SpecId for
  ''' every instance.
  ''' </summary>
  Public Overrides ReadOnly Property DataFormInstanceID() As Guid
    Get
      Return OrganizationAddForm.SpecId
    End Get
  End Property

  ''' <summary>
  ''' Converts this strongly typed object to its DataFormItem equivalent
  ''' </summary>
  Public Overrides Function ToDataFormItem() As DataFormItem
    ' Delegates to the private builder so the public override and the save path share one
    ' implementation.
    Return Me.BuildDataFormItemForSave()
  End Function

  ''' <summary>
  ''' Sets the fields given the specified dataFormItem
  ''' </summary>
  Friend Sub SetValues(ByVal dfi As DataFormItem)
    ' A Nothing item is ignored, and every property keeps its current value.
    If (dfi Is Nothing) Then
      Return
    End If

    ' Scratch locals shared by all the blocks below. Each block resets the ones it uses before its
    ' lookup, so every lookup starts from a known value.
    Dim objValue As Object = Nothing
    Dim dfFieldVal As DataFormFieldValue = Nothing
    Dim stringValue As String = Nothing

    stringValue = Nothing
    ' A property is assigned only when the lookup succeeds. A key missing from dfi leaves its
    ' property unchanged, so SetValues merges into the current state instead of clearing it.
    If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
      Me.NAME = stringValue
    End If

    stringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", stringValue) Then
      Me.WEBADDRESS = stringValue
    End If

    objValue = Nothing
    dfFieldVal = Nothing
    ' A byte array may arrive as a string, decoded by
    ' DataListUtility.DataListStringValueToByteArray, or as a Byte array that is cast directly.
    ' Nothing and DBNull leave PICTURE unchanged, and any other type makes the CType cast throw
    ' InvalidCastException.
    If dfi.TryGetValue("PICTURE", dfFieldVal) Then
      If Not (dfFieldVal Is Nothing) Then
        objValue = dfFieldVal.Value
        If (Not (objValue) Is Nothing) _
                        AndAlso (Not (objValue Is DBNull.Value)) Then
          If TypeOf (objValue) Is String Then
            Me.PICTURE = DataListUtility.DataListStringValueToByteArray(CType(objValue, String))
          Else
            Me.PICTURE = CType(objValue, Byte())
          End If
        End If
      End If
    End If

    objValue = Nothing
    dfFieldVal = Nothing
    ' Uses the same string-or-array decoding as PICTURE, with the same handling of Nothing and
    ' DBNull.
    If dfi.TryGetValue("PICTURETHUMBNAIL", dfFieldVal) Then
      If Not (dfFieldVal Is Nothing) Then
        objValue = dfFieldVal.Value
        If (Not (objValue) Is Nothing) _
                        AndAlso (Not (objValue Is DBNull.Value)) Then
          If TypeOf (objValue) Is String Then
            Me.PICTURETHUMBNAIL = DataListUtility.DataListStringValueToByteArray(CType(objValue, String))
          Else
            Me.PICTURETHUMBNAIL = CType(objValue, Byte())
          End If
        End If
      End If
    End If

    ' Guid keys are read into a plain Guid, so a successful lookup always gives the Nullable
    ' property a value, possibly Guid.Empty, and never Nothing.
    Dim guidValue As Guid = Nothing
    guidValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", guidValue) Then
      Me.INDUSTRYCODEID = guidValue
    End If

    objValue = Nothing
    dfFieldVal = Nothing
    ' An integer may arrive as text, converted by DataListUtility.DataListStringValueToInt, or as
    ' a boxed value cast to Nullable(Of Integer). Example: with no NUMEMPLOYEES entry the default
    ' 0 stays, so a load-then-save round trip sends 0.
    If dfi.TryGetValue("NUMEMPLOYEES", dfFieldVal) Then
      If Not (dfFieldVal Is Nothing) Then
        objValue = dfFieldVal.Value
        If (Not (objValue) Is Nothing) _
                        AndAlso (Not (objValue Is DBNull.Value)) Then
          If TypeOf (objValue) Is String Then
            Me.NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(objValue, String))
          Else
            Me.NUMEMPLOYEES = CType(objValue, System.Nullable(Of Integer))
          End If
        End If
      End If
    End If

    objValue = Nothing
    dfFieldVal = Nothing
    ' Follows the same text-or-boxed rules as NUMEMPLOYEES; without an entry, the value stays at
    ' its default of 0.
    If dfi.TryGetValue("NUMSUBSIDIARIES", dfFieldVal) Then
      If Not (dfFieldVal Is Nothing) Then
        objValue = dfFieldVal.Value
        If (Not (objValue) Is Nothing) _
                        AndAlso (Not (objValue Is DBNull.Value)) Then
          If TypeOf (objValue) Is String Then
            Me.NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(objValue, String))
          Else
            Me.NUMSUBSIDIARIES = CType(objValue, System.Nullable(Of Integer))
          End If
        End If
      End If
    End If

    guidValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", guidValue) Then
      Me.PARENTCORPID = guidValue
    End If

    guidValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", guidValue) Then
      Me.ADDRESS_ADDRESSTYPECODEID = guidValue
    End If

    stringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", stringValue) Then
      Me.ADDRESS_ADDRESSBLOCK = stringValue
    End If

    stringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", stringValue) Then
      Me.ADDRESS_CITY = stringValue
    End If

    guidValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", guidValue) Then
      Me.ADDRESS_STATEID = guidValue
    End If

    objValue = Nothing
    dfFieldVal = Nothing
    ' Read from the raw field value instead of through TryGetValueForPropertyAssignment. Both
    ' branches use CType to String, which for a boxed number such as 12345 gives the text "12345".
    ' Nothing and DBNull leave the property unchanged.
    If dfi.TryGetValue("ADDRESS_POSTCODE", dfFieldVal) Then
      If Not (dfFieldVal Is Nothing) Then
        objValue = dfFieldVal.Value
        If (Not (objValue) Is Nothing) _
                        AndAlso (Not (objValue Is DBNull.Value)) Then
          If TypeOf (objValue) Is String Then
            Me.ADDRESS_POSTCODE = CType(objValue, String)
          Else
            Me.ADDRESS_POSTCODE = CType(objValue, String)
          End If
        End If
      End If
    End If

    guidValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", guidValue) Then
      Me.ADDRESS_COUNTRYID = guidValue
    End If

    ' Boolean keys are read into a plain Boolean, so a successful lookup stores True or False and
    ' never Nothing.
    Dim booleanValue As Boolean = Nothing
    booleanValue = False
    If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", booleanValue) Then
      Me.ADDRESS_DONOTMAIL = booleanValue
    End If

    guidValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", guidValue) Then
      Me.ADDRESS_DONOTMAILREASONCODEID = guidValue
    End If

    guidValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("PHONE_PHONETYPECODEID", guidValue) Then
      Me.PHONE_PHONETYPECODEID = guidValue
    End If

    stringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("PHONE_NUMBER", stringValue) Then
      Me.PHONE_NUMBER = stringValue
    End If

    guidValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
      Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
    End If

    stringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", stringValue) Then
      Me.EMAILADDRESS_EMAILADDRESS = stringValue
    End If

    booleanValue = False
    If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", booleanValue) Then
      Me.SKIP_ADDING_SECURITYGROUPS = booleanValue
    End If

    objValue = Nothing
    dfFieldVal = Nothing
    ' The field value holds a nested collection. Its Items member is reached by late binding on
    ' Object, which requires Option Strict Off. Each element must be a DataFormItem, or the For
    ' Each conversion throws.
    If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dfFieldVal) Then
      If Not (dfFieldVal Is Nothing) Then
        objValue = dfFieldVal.Value
        If (Not (objValue) Is Nothing) _
                        AndAlso (Not (objValue Is DBNull.Value)) Then
          objValue = objValue.Items
          If Not (objValue Is Nothing) Then
            ' Each source row becomes a new ZIPLOOKUPCOUNTRIES_DATAITEM filled by its own
            ' SetValues, and order is kept. For example, three rows give a three-element array in
            ' the same order, and an empty Items gives an empty array rather than Nothing.
            Dim list As System.Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM) = New System.Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
            For Each item As DataFormItem In objValue
              Dim typedItem As ZIPLOOKUPCOUNTRIES_DATAITEM = New ZIPLOOKUPCOUNTRIES_DATAITEM
              typedItem.SetValues(item)
              list.Add(typedItem)
            Next
            objValue = list.ToArray
            ' Replaces any earlier array outright; rows are never appended to what was there
            ' before.
            Me.ZIPLOOKUPCOUNTRIES = CType(objValue, ZIPLOOKUPCOUNTRIES_DATAITEM())
          End If
        End If
      End If
    End If

    booleanValue = False
    If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", booleanValue) Then
      Me.OMITFROMVALIDATION = booleanValue
    End If

    stringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("DPC", stringValue) Then
      Me.DPC = stringValue
    End If

    stringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("CART", stringValue) Then
      Me.CART = stringValue
    End If

    stringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("LOT", stringValue) Then
      Me.LOT = stringValue
    End If

    guidValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", guidValue) Then
      Me.COUNTYCODEID = guidValue
    End If

    guidValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", guidValue) Then
      Me.CONGRESSIONALDISTRICTCODEID = guidValue
    End If

    ' Unlike the Guid and Boolean reads, this local is Nullable, so the value the lookup yields,
    ' Nothing included, is stored unchanged.
    Dim dateValue As System.Nullable(Of Date) = Nothing
    If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dateValue) Then
      Me.LASTVALIDATIONATTEMPTDATE = dateValue
    End If

    stringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", stringValue) Then
      Me.VALIDATIONMESSAGE = stringValue
    End If

    objValue = Nothing
    dfFieldVal = Nothing
    ' Follows the same text-or-boxed integer rules as NUMEMPLOYEES; without an entry, the value
    ' stays at its default of 0.
    If dfi.TryGetValue("CERTIFICATIONDATA", dfFieldVal) Then
      If Not (dfFieldVal Is Nothing) Then
        objValue = dfFieldVal.Value
        If (Not (objValue) Is Nothing) _
                        AndAlso (Not (objValue Is DBNull.Value)) Then
          If TypeOf (objValue) Is String Then
            Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(objValue, String))
          Else
            Me.CERTIFICATIONDATA = CType(objValue, System.Nullable(Of Integer))
          End If
        End If
      End If
    End If

    objValue = Nothing
    dfFieldVal = Nothing
    ' Converts each row the same way as ZIPLOOKUPCOUNTRIES, using VALIDATIONCOUNTRIES_DATAITEM,
    ' and replaces the whole array.
    If dfi.TryGetValue("VALIDATIONCOUNTRIES", dfFieldVal) Then
      If Not (dfFieldVal Is Nothing) Then
        objValue = dfFieldVal.Value
        If (Not (objValue) Is Nothing) _
                        AndAlso (Not (objValue Is DBNull.Value)) Then
          objValue = objValue.Items
          If Not (objValue Is Nothing) Then
            Dim list As System.Collections.Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM) = New System.Collections.Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM)
            For Each item As DataFormItem In objValue
              Dim typedItem As VALIDATIONCOUNTRIES_DATAITEM = New VALIDATIONCOUNTRIES_DATAITEM
              typedItem.SetValues(item)
              list.Add(typedItem)
            Next
            objValue = list.ToArray
            Me.VALIDATIONCOUNTRIES = CType(objValue, VALIDATIONCOUNTRIES_DATAITEM())
          End If
        End If
      End If
    End If

    booleanValue = False
    If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", booleanValue) Then
      Me.ISPRIMARY = booleanValue
    End If

    booleanValue = False
    If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", booleanValue) Then
      Me.SKIP_ADDING_SITES = booleanValue
    End If

    guidValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", guidValue) Then
      Me.INFOSOURCECODEID = guidValue
    End If

  End Sub

  ''' <summary>
  ''' Builds the data form item used to save
  ''' </summary>
  Private Function BuildDataFormItemForSave() As DataFormItem
    ' Writes each scalar property under the key of the same name that SetValues reads. Unset Guid,
    ' date and string fields reach SetValueIfNotNull as Nothing. Example: a new instance with only
    ' NAME set passes non-Nothing values for NAME, NUMEMPLOYEES, NUMSUBSIDIARIES and
    ' CERTIFICATIONDATA (each 0), and the five Booleans (each False).
    Dim ret As DataFormItem = New DataFormItem
    Dim objValue As Object = Nothing

    ' The Object local boxes each typed value, so an empty Nullable arrives as Nothing rather than
    ' as a Nullable wrapper.
    objValue = Me.NAME
    ret.SetValueIfNotNull("NAME", objValue)
    objValue = Me.WEBADDRESS
    ret.SetValueIfNotNull("WEBADDRESS", objValue)
    objValue = Me.PICTURE
    ret.SetValueIfNotNull("PICTURE", objValue)
    objValue = Me.PICTURETHUMBNAIL
    ret.SetValueIfNotNull("PICTURETHUMBNAIL", objValue)
    objValue = Me.INDUSTRYCODEID
    ret.SetValueIfNotNull("INDUSTRYCODEID", objValue)
    objValue = Me.NUMEMPLOYEES
    ret.SetValueIfNotNull("NUMEMPLOYEES", objValue)
    objValue = Me.NUMSUBSIDIARIES
    ret.SetValueIfNotNull("NUMSUBSIDIARIES", objValue)
    objValue = Me.PARENTCORPID
    ret.SetValueIfNotNull("PARENTCORPID", objValue)
    objValue = Me.ADDRESS_ADDRESSTYPECODEID
    ret.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", objValue)
    objValue = Me.ADDRESS_ADDRESSBLOCK
    ret.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", objValue)
    objValue = Me.ADDRESS_CITY
    ret.SetValueIfNotNull("ADDRESS_CITY", objValue)
    objValue = Me.ADDRESS_STATEID
    ret.SetValueIfNotNull("ADDRESS_STATEID", objValue)
    objValue = Me.ADDRESS_POSTCODE
    ret.SetValueIfNotNull("ADDRESS_POSTCODE", objValue)
    objValue = Me.ADDRESS_COUNTRYID
    ret.SetValueIfNotNull("ADDRESS_COUNTRYID", objValue)
    objValue = Me.ADDRESS_DONOTMAIL
    ret.SetValueIfNotNull("ADDRESS_DONOTMAIL", objValue)
    objValue = Me.ADDRESS_DONOTMAILREASONCODEID
    ret.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", objValue)
    objValue = Me.PHONE_PHONETYPECODEID
    ret.SetValueIfNotNull("PHONE_PHONETYPECODEID", objValue)
    objValue = Me.PHONE_NUMBER
    ret.SetValueIfNotNull("PHONE_NUMBER", objValue)
    objValue = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
    ret.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", objValue)
    objValue = Me.EMAILADDRESS_EMAILADDRESS
    ret.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", objValue)
    objValue = Me.SKIP_ADDING_SECURITYGROUPS
    ret.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", objValue)
    objValue = Me.OMITFROMVALIDATION
    ret.SetValueIfNotNull("OMITFROMVALIDATION", objValue)
    objValue = Me.DPC
    ret.SetValueIfNotNull("DPC", objValue)
    objValue = Me.CART
    ret.SetValueIfNotNull("CART", objValue)
    objValue = Me.LOT
    ret.SetValueIfNotNull("LOT", objValue)
    objValue = Me.COUNTYCODEID
    ret.SetValueIfNotNull("COUNTYCODEID", objValue)
    objValue = Me.CONGRESSIONALDISTRICTCODEID
    ret.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", objValue)
    objValue = Me.LASTVALIDATIONATTEMPTDATE
    ret.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", objValue)
    objValue = Me.VALIDATIONMESSAGE
    ret.SetValueIfNotNull("VALIDATIONMESSAGE", objValue)
    objValue = Me.CERTIFICATIONDATA
    ret.SetValueIfNotNull("CERTIFICATIONDATA", objValue)
    objValue = Me.ISPRIMARY
    ret.SetValueIfNotNull("ISPRIMARY", objValue)
    objValue = Me.SKIP_ADDING_SITES
    ret.SetValueIfNotNull("SKIP_ADDING_SITES", objValue)
    objValue = Me.INFOSOURCECODEID
    ' Neither ZIPLOOKUPCOUNTRIES nor VALIDATIONCOUNTRIES is written by this builder, so the rows
    ' SetValues loaded into them do not appear in the returned item.
    ret.SetValueIfNotNull("INFOSOURCECODEID", objValue)
    Return ret
  End Function

  ''' <summary>
  ''' Override through which base-class code loads this instance, routed to the same SetValues as
  ''' the typed constructors.
  ''' </summary>
  Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As BBData.DataForms.DataFormItem)
    Me.SetValues(dataFormItem)
  End Sub

#Region "Child Array Data Types"
  ''' <summary>
  ''' Row type for ZIPLOOKUPCOUNTRIES: a country Guid plus a name, loaded one row at a time by the
  ''' outer SetValues.
  ''' </summary>
  Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM
#Region "Properties"
    Private _COUNTRYID As System.Nullable(Of System.Guid)
    Private _COUNTRYNAME As String
#End Region

#Region "Public Properties"
    Public Property COUNTRYID() As System.Nullable(Of System.Guid)
      Get
        Return _COUNTRYID
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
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
#End Region

    ''' <summary>
    ''' Sets the fields given the specified dataFormItem
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As BBData.DataForms.DataFormItem)
      ' Follows the outer SetValues rules: a missing key leaves its property unchanged, and a
      ' found COUNTRYID is stored as a value, possibly Guid.Empty.
      Dim objValue As Object = Nothing
      Dim dfFieldVal As BBData.DataForms.DataFormFieldValue = Nothing

      Dim stringValue As String = Nothing
      Dim guidValue As Guid = Nothing
      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
        Me.COUNTRYID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", stringValue) Then
        Me.COUNTRYNAME = stringValue
      End If

    End Sub

    ''' <summary>
    ''' Builds the data form item used to save
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As BBData.DataForms.DataFormItem
      ' Writes COUNTRYID and COUNTRYNAME under the same keys this class's SetValues reads. The
      ' outer BuildDataFormItemForSave does not call it.
      Dim ret As BBData.DataForms.DataFormItem = New BBData.DataForms.DataFormItem
      Dim objValue As Object = Nothing

      objValue = Me.COUNTRYID
      ret.SetValueIfNotNull("COUNTRYID", objValue)
      objValue = Me.COUNTRYNAME
      ret.SetValueIfNotNull("COUNTRYNAME", objValue)
      Return ret
    End Function

  End Class 'List Data Item 'ZIPLOOKUPCOUNTRIES_DATAITEM'

  ''' <summary>
  ''' Row type for VALIDATIONCOUNTRIES. Unlike the outer Boolean fields, _BROWSABLE has no
  ''' initializer, so it starts as Nothing and reaches this row's save builder as Nothing until it
  ''' is set.
  ''' </summary>
  Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM
#Region "Properties"
    Private _COUNTRYID As System.Nullable(Of System.Guid)
    Private _BROWSABLE As System.Nullable(Of Boolean)
#End Region

#Region "Public Properties"
    Public Property COUNTRYID() As System.Nullable(Of System.Guid)
      Get
        Return _COUNTRYID
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        _COUNTRYID = value
      End Set
    End Property

    ''' <summary>
    ''' Boolean field.
    ''' </summary>
    Public Property BROWSABLE() As System.Nullable(Of Boolean)
      Get
        Return _BROWSABLE
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _BROWSABLE = value
      End Set
    End Property
#End Region

    ''' <summary>
    ''' Sets the fields given the specified dataFormItem
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As BBData.DataForms.DataFormItem)
      Dim objValue As Object = Nothing
      Dim dfFieldVal As BBData.DataForms.DataFormFieldValue = Nothing

      Dim guidValue As Guid = Nothing
      guidValue = Guid.Empty
      ' A found COUNTRYID is stored as a value, possibly Guid.Empty, and a missing key leaves the
      ' property unchanged.
      If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
        Me.COUNTRYID = guidValue
      End If

      Dim booleanValue As Boolean = Nothing
      booleanValue = False
      ' Read through a plain Boolean, so after a successful lookup BROWSABLE holds True or False
      ' and is no longer Nothing.
      If dfi.TryGetValueForPropertyAssignment("BROWSABLE", booleanValue) Then
        Me.BROWSABLE = booleanValue
      End If

    End Sub

    ''' <summary>
    ''' Builds the data form item used to save
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As BBData.DataForms.DataFormItem
      ' Writes the row under the keys COUNTRYID and BROWSABLE; an unset property reaches
      ' SetValueIfNotNull as Nothing.
      Dim ret As BBData.DataForms.DataFormItem = New BBData.DataForms.DataFormItem
      Dim objValue As Object = Nothing

      objValue = Me.COUNTRYID
      ret.SetValueIfNotNull("COUNTRYID", objValue)
      objValue = Me.BROWSABLE
      ret.SetValueIfNotNull("BROWSABLE", objValue)
      Return ret
    End Function

  End Class 'List Data Item 'VALIDATIONCOUNTRIES_DATAITEM'
#End Region

End Class 'OrganizationAddFormData
End Namespace
