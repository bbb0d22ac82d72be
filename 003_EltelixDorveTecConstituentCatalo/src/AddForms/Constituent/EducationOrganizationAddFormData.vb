' Holds the field values for adding an education organization record and converts them to and from
' a DataFormItem, the keyed value bag the web API exchanges. Values come in through SetValues,
' reached from the item constructor, the load-reply constructor and the SetValuesFromDataFormItem
' override. Each key is looked up on its own, and a property is set only when its lookup succeeds,
' so missing keys leave earlier or default values in place. Two repeating sections are rebuilt as
' arrays of nested item classes, and each nested item reads its own child DataFormItem. Going out,
' ToDataFormItem hands off to BuildDataFormItemForSave, which packs every scalar property into a
' fresh item under the same key names used on the way in.
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports BB = Eltelix.DorveTec

Namespace AddForms.Constituent

  ''' <summary>
  ''' Sealed, and derives from AddFormData, whose overridable members DataFormInstanceID,
  ''' ToDataFormItem and SetValuesFromDataFormItem are supplied further down.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class EducationOrganizationAddFormData
    Inherits Eltelix.DorveTec.WebAPI.AddFormData

    ''' <summary>
    ''' Backing fields for the public properties. String, byte-array and Nullable fields start as
    ''' Nothing unless initialized here, and an unset Nullable boxes to Nothing when exported.
    ''' </summary>
    Private _NAME As String
    ''' <summary>
    ''' Image bytes. On load they come either straight from a byte-array value or from a string
    ''' converted by DataListUtility.
    ''' </summary>
    Private _PICTURE As Byte()
    Private _PICTURETHUMBNAIL As Byte()
    Private _INDUSTRYCODEID As System.Nullable(Of System.Guid)
    Private _WEBADDRESS As String
    Private _ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
    Private _ADDRESS_ADDRESSBLOCK As String
    Private _ADDRESS_CITY As String
    Private _ADDRESS_STATEID As System.Nullable(Of System.Guid)
    Private _ADDRESS_POSTCODE As String
    Private _ADDRESS_COUNTRYID As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' Starts as False rather than Nothing, so a fresh instance already has a concrete value for
    ''' this key on export, and loading an item without this key leaves it False.
    ''' </summary>
    Private _ADDRESS_DONOTMAIL As System.Nullable(Of Boolean) = False
    Private _ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
    Private _PHONE_PHONETYPECODEID As System.Nullable(Of System.Guid)
    Private _PHONE_NUMBER As String
    Private _EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
    Private _EMAILADDRESS_EMAILADDRESS As String
    ''' <summary>
    ''' Initialized to False for the same reason as ADDRESS_DONOTMAIL: it stays False unless a
    ''' caller or a successful lookup changes it.
    ''' </summary>
    Private _SKIP_ADDING_SECURITYGROUPS As System.Nullable(Of Boolean) = False

    ''' <summary>
    ''' A public array field, not a property. SetValues replaces it with a new array whenever the
    ''' incoming item carries this section.
    ''' </summary>
    Public ZIPLOOKUPCOUNTRIES() As ZIPLOOKUPCOUNTRIES_DATAITEM

    ''' <summary>
    ''' Starts as False, so it is non-null on a new instance even when never loaded or assigned.
    ''' </summary>
    Private _OMITFROMVALIDATION As System.Nullable(Of Boolean) = False
    Private _DPC As String
    Private _CART As String
    Private _LOT As String
    Private _COUNTYCODEID As System.Nullable(Of System.Guid)
    Private _CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
    Private _LASTVALIDATIONATTEMPTDATE As System.Nullable(Of System.DateTime)
    Private _VALIDATIONMESSAGE As String
    ''' <summary>
    ''' Starts at 0, not Nothing. An incoming value of Nothing or DBNull leaves this 0 in place.
    ''' </summary>
    Private _CERTIFICATIONDATA As System.Nullable(Of Integer) = 0

    ''' <summary>
    ''' A public array field filled the same way as ZIPLOOKUPCOUNTRIES, one element per child item
    ''' of the incoming section.
    ''' </summary>
    Public VALIDATIONCOUNTRIES() As VALIDATIONCOUNTRIES_DATAITEM

    ''' <summary>
    ''' Starts as False like the other flags, and is overwritten only by a successful lookup or a
    ''' caller.
    ''' </summary>
    Private _SKIP_ADDING_SITES As System.Nullable(Of Boolean) = False

    ''' <summary>
    ''' One row of the ZIPLOOKUPCOUNTRIES section, carrying a country id and name that are read from
    ''' and written to a child DataFormItem.
    ''' </summary>
    Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM

      Private _COUNTRYID As System.Nullable(Of System.Guid)
      Private _COUNTRYNAME As String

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

      ''' <summary>
      ''' Reads one child row. dfi must not be Nothing, because it is used with no guard, unlike the
      ''' outer SetValues.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As BB.XmlTypes.DataForms.DataFormItem)

        Dim o As Object = Nothing
        Dim dffv As BB.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim s As String = Nothing
        Dim g As System.Guid
        ' Reset to Guid.Empty so the lookup starts from a neutral value. COUNTRYID is set only
        ' when the call returns True, so a missing key leaves it Nothing.
        g = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then
          ' The Guid widens to Nullable(Of Guid), so a successful lookup always gives HasValue
          ' True, even when the value read is Guid.Empty.
          COUNTRYID = g
        End If
        s = Nothing
        If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", s) Then
          COUNTRYNAME = s
        End If
      End Sub

      ''' <summary>
      ''' Builds a new child item on each call, using the same two key names SetValues reads, so the
      ''' two methods stay symmetric.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        Dim dfi As New BB.XmlTypes.DataForms.DataFormItem

        Dim o As Object = Nothing
        ' Boxing a Nullable that has no value yields Nothing, so an unset COUNTRYID reaches
        ' SetValueIfNotNull as Nothing.
        o = COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", o)

        o = COUNTRYNAME
        dfi.SetValueIfNotNull("COUNTRYNAME", o)

        Return dfi

      End Function

    End Class

    ''' <summary>
    ''' One row of the VALIDATIONCOUNTRIES section, pairing a country id with a nullable BROWSABLE
    ''' flag.
    ''' </summary>
    Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM

      Private _COUNTRYID As System.Nullable(Of System.Guid)
      Private _BROWSABLE As System.Nullable(Of Boolean)

      Public Property COUNTRYID() As System.Nullable(Of System.Guid)
        Get
          Return _COUNTRYID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
          _COUNTRYID = value
        End Set
      End Property

      Public Property BROWSABLE() As System.Nullable(Of Boolean)
        Get
          Return _BROWSABLE
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
          _BROWSABLE = value
        End Set
      End Property

      ''' <summary>
      ''' Same read pattern as the zip-lookup row, and the same precondition that dfi is not
      ''' Nothing.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As BB.XmlTypes.DataForms.DataFormItem)

        Dim o As Object = Nothing
        Dim dffv As BB.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim g As System.Guid
        Dim b As Boolean
        g = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then
          COUNTRYID = g
        End If
        ' A successful lookup that reads False stores False, not Nothing. Only a failed lookup
        ' leaves BROWSABLE as Nothing.
        b = False
        If dfi.TryGetValueForPropertyAssignment("BROWSABLE", b) Then
          BROWSABLE = b
        End If
      End Sub

      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        Dim dfi As New BB.XmlTypes.DataForms.DataFormItem

        Dim o As Object = Nothing
        o = COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", o)

        o = BROWSABLE
        dfi.SetValueIfNotNull("BROWSABLE", o)

        Return dfi

      End Function

    End Class


    ''' <summary>
    ''' The parameterless form leaves every field at its declared default: False for the flags, 0
    ''' for CERTIFICATIONDATA, Nothing for the rest.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Builds an instance from a service load reply. A Nothing reply, or a reply whose DataFormItem
    ''' is Nothing, gives an instance with defaults only.
    ''' </summary>
    Friend Sub New(ByVal reply As BB.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As BB.WebAPI.ServiceProxy.DataFormLoadRequest)
      MyBase.New()
      If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' Passes dfi straight to SetValues, whose guard turns a Nothing item into a default instance
    ''' instead of an exception.
    ''' </summary>
    Public Sub New(ByVal dfi As BB.XmlTypes.DataForms.DataFormItem)
      MyBase.New()
      SetValues(dfi)
    End Sub

    ''' <summary>
    ''' The XML string goes to the base class overload, which does the parsing. This class adds no
    ''' string handling of its own.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New()
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property NAME() As String
      Get
        Return _NAME
      End Get
      Set(ByVal value As String)
        _NAME = value
      End Set
    End Property

    Public Property PICTURE() As Byte()
      Get
        Return _PICTURE
      End Get
      Set(ByVal value As Byte())
        _PICTURE = value
      End Set
    End Property

    Public Property PICTURETHUMBNAIL() As Byte()
      Get
        Return _PICTURETHUMBNAIL
      End Get
      Set(ByVal value As Byte())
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

    Public Property WEBADDRESS() As String
      Get
        Return _WEBADDRESS
      End Get
      Set(ByVal value As String)
        _WEBADDRESS = value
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

    Public Property SKIP_ADDING_SECURITYGROUPS() As System.Nullable(Of Boolean)
      Get
        Return _SKIP_ADDING_SECURITYGROUPS
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _SKIP_ADDING_SECURITYGROUPS = value
      End Set
    End Property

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

    Public Property LASTVALIDATIONATTEMPTDATE() As System.Nullable(Of System.DateTime)
      Get
        Return _LASTVALIDATIONATTEMPTDATE
      End Get
      Set(ByVal value As System.Nullable(Of System.DateTime))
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

    Public Property SKIP_ADDING_SITES() As System.Nullable(Of Boolean)
      Get
        Return _SKIP_ADDING_SITES
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _SKIP_ADDING_SITES = value
      End Set
    End Property

    ''' <summary>
    ''' Gets the id of the data form that these values apply to.
    ''' </summary>
    ''' <value>The id for the related data form.</value>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        ' Returns the shared SpecId of EducationOrganizationAddForm, so every instance reports the
        ' same form id whatever its values.
        Return EducationOrganizationAddForm.SpecId
      End Get
    End Property


    ''' <summary>
    ''' Exports this <see cref="AddFormData" /> to a data form item.
    ''' </summary>
    ''' <returns>the data form item</returns>
    ''' <remarks>
    ''' Use the <see cref="AddFormData.SetValuesFromDataFormItem(DataFormItem)"/> form to create this <see cref="AddFormData" /> from a data form item.
    ''' </remarks>
    Public Overrides Function ToDataFormItem() As BB.XmlTypes.DataForms.DataFormItem
      ' Builds a new DataFormItem from the current property values each time. Property changes
      ' made later do not show up in an item already returned.
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Sets the values of this <see cref="EducationOrganizationAddFormData"/> to the values found in the given data form item.
    ''' </summary>
    ''' <remarks>
    ''' Use the <see cref="ToDataFormItem()" /> method to export this <see cref="EducationOrganizationAddFormData"/> to a data form item.
    ''' </remarks>
    Friend Sub SetValues(ByVal dfi As BB.XmlTypes.DataForms.DataFormItem)
      ' A Nothing item is ignored and all current values are left as they are. Both public entry
      ' points rely on this guard.
      If (dfi Is Nothing) Then Return

      Dim o As Object = Nothing
      Dim dffv As BB.XmlTypes.DataForms.DataFormFieldValue = Nothing
      ' Scratch variables shared across the keys. s, g and b are reset before each lookup that
      ' uses them, and n serves the single date key.
      Dim s As String = Nothing
      Dim g As System.Guid
      Dim b As Boolean
      Dim n As System.Nullable(Of DateTime)
      s = Nothing
      ' Each key is independent: a failed lookup skips only that property. A partial item
      ' therefore updates just the keys it holds, and the rest keep their prior values.
      If dfi.TryGetValueForPropertyAssignment("NAME", s) Then
        NAME = s
      End If
      o = Nothing
      dffv = Nothing
      ' PICTURE is read from the raw field value because it may arrive as a string or as a byte
      ' array. Nothing and DBNull both leave PICTURE unchanged.
      If dfi.TryGetValue("PICTURE", dffv) Then
        If (dffv IsNot Nothing) Then
          o = dffv.Value
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            If TypeOf (o) Is String Then
              ' A string is converted by DataListUtility.DataListStringValueToByteArray. Any other
              ' non-null value must already be Byte(), or DirectCast throws InvalidCastException.
              PICTURE = DataListUtility.DataListStringValueToByteArray(CStr(o))
            Else
              PICTURE = DirectCast(o, Byte())
            End If
          End If
        End If
      End If
      o = Nothing
      dffv = Nothing
      ' Same handling as PICTURE, applied to the thumbnail bytes.
      If dfi.TryGetValue("PICTURETHUMBNAIL", dffv) Then
        If (dffv IsNot Nothing) Then
          o = dffv.Value
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            If TypeOf (o) Is String Then
              PICTURETHUMBNAIL = DataListUtility.DataListStringValueToByteArray(CStr(o))
            Else
              PICTURETHUMBNAIL = DirectCast(o, Byte())
            End If
          End If
        End If
      End If
      g = Guid.Empty
      ' As in the nested rows, a successful lookup stores a Nullable with HasValue True, and a
      ' missing key keeps the previous value.
      If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", g) Then
        INDUSTRYCODEID = g
      End If
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", s) Then
        WEBADDRESS = s
      End If
      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", g) Then
        ADDRESS_ADDRESSTYPECODEID = g
      End If
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", s) Then
        ADDRESS_ADDRESSBLOCK = s
      End If
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", s) Then
        ADDRESS_CITY = s
      End If
      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", g) Then
        ADDRESS_STATEID = g
      End If
      o = Nothing
      dffv = Nothing
      ' The postcode is read from the raw value and converted with CType. Under Visual Basic
      ' conversion rules a boxed number becomes its text, so a boxed 2000 is stored as "2000".
      If dfi.TryGetValue("ADDRESS_POSTCODE", dffv) Then
        If (dffv IsNot Nothing) Then
          o = dffv.Value
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            If TypeOf (o) Is String Then
              ADDRESS_POSTCODE = CType(o, String)
            Else
              ADDRESS_POSTCODE = CType(o, String)
            End If
          End If
        End If
      End If
      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", g) Then
        ADDRESS_COUNTRYID = g
      End If
      b = False
      ' A successful lookup stores the Boolean it read. A missing key keeps the initialized False,
      ' so after a load this is Nothing only if a caller set it so beforehand.
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", b) Then
        ADDRESS_DONOTMAIL = b
      End If
      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", g) Then
        ADDRESS_DONOTMAILREASONCODEID = g
      End If
      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PHONE_PHONETYPECODEID", g) Then
        PHONE_PHONETYPECODEID = g
      End If
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("PHONE_NUMBER", s) Then
        PHONE_NUMBER = s
      End If
      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", g) Then
        EMAILADDRESS_EMAILADDRESSTYPECODEID = g
      End If
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", s) Then
        EMAILADDRESS_EMAILADDRESS = s
      End If
      b = False
      If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", b) Then
        SKIP_ADDING_SECURITYGROUPS = b
      End If
      o = Nothing
      dffv = Nothing
      ' The section value is expected to expose an Items member. o.Items() is a late-bound call
      ' resolved at run time, so a value without that member throws MissingMemberException.
      If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dffv) Then
        If (dffv IsNot Nothing) Then
          o = dffv.Value
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            o = o.Items()
            If (o IsNot Nothing) Then
              Dim dfii As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
              Dim items As New Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
              ' Each child becomes a new ZIPLOOKUPCOUNTRIES_DATAITEM, in enumeration order. Three
              ' children give an array of length three, and an empty Items gives a zero-length
              ' array, not Nothing. An element that is not a DataFormItem fails the loop
              ' variable's cast.
              For Each dfii In o
                Dim item As New ZIPLOOKUPCOUNTRIES_DATAITEM()
                item.SetValues(dfii)
                items.Add(item)
              Next
              o = items.ToArray()
              ' The whole array is replaced, not merged, so rows from any earlier load are
              ' dropped.
              ZIPLOOKUPCOUNTRIES = DirectCast(o, ZIPLOOKUPCOUNTRIES_DATAITEM())
            End If
          End If
        End If
      End If
      b = False
      If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", b) Then
        OMITFROMVALIDATION = b
      End If
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("DPC", s) Then
        DPC = s
      End If
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("CART", s) Then
        CART = s
      End If
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("LOT", s) Then
        LOT = s
      End If
      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", g) Then
        COUNTYCODEID = g
      End If
      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", g) Then
        CONGRESSIONALDISTRICTCODEID = g
      End If
      ' The target is already Nullable(Of DateTime), so it is passed directly and assigned as is
      ' when the lookup succeeds.
      If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", n) Then
        LASTVALIDATIONATTEMPTDATE = n
      End If
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", s) Then
        VALIDATIONMESSAGE = s
      End If
      o = Nothing
      dffv = Nothing
      ' CERTIFICATIONDATA is read from the raw value. A string goes through
      ' DataListUtility.DataListStringValueToInt, and anything else goes through CType to
      ' Integer?. Nothing or DBNull keeps the prior value, which is 0 on a new instance.
      If dfi.TryGetValue("CERTIFICATIONDATA", dffv) Then
        If (dffv IsNot Nothing) Then
          o = dffv.Value
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            If TypeOf (o) Is String Then
              CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CStr(o))
            Else
              CERTIFICATIONDATA = CType(o, Integer?)
            End If
          End If
        End If
      End If
      o = Nothing
      dffv = Nothing
      ' Built the same way as ZIPLOOKUPCOUNTRIES, including the late-bound Items call and
      ' whole-array replacement, with each child read by VALIDATIONCOUNTRIES_DATAITEM.SetValues.
      If dfi.TryGetValue("VALIDATIONCOUNTRIES", dffv) Then
        If (dffv IsNot Nothing) Then
          o = dffv.Value
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            o = o.Items()
            If (o IsNot Nothing) Then
              Dim dfii As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
              Dim items As New Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM)
              For Each dfii In o
                Dim item As New VALIDATIONCOUNTRIES_DATAITEM()
                item.SetValues(dfii)
                items.Add(item)
              Next
              o = items.ToArray()
              VALIDATIONCOUNTRIES = DirectCast(o, VALIDATIONCOUNTRIES_DATAITEM())
            End If
          End If
        End If
      End If
      b = False
      ' The last key read. The order of keys here has no effect on the result, because no lookup
      ' depends on another property's value.
      If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", b) Then
        SKIP_ADDING_SITES = b
      End If

    End Sub

    ''' <summary>
    ''' Exports the values of this <see cref="EducationOrganizationAddFormData"/> to a data form item.
    ''' </summary>
    ''' <returns>the data form item</returns>
    ''' <remarks>
    ''' Use the <see cref="EducationOrganizationAddFormData.SetValues(DataFormItem)"/> form to create this <see cref="EducationOrganizationAddFormData" /> from a data form item.
    ''' </remarks>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

      ' A new item on each call. Keys are written in property order, each under the same name
      ' SetValues reads.
      Dim dfi As New BB.XmlTypes.DataForms.DataFormItem

      Dim o As Object = Nothing
      ' o is Object, so each value is boxed. An unset Nullable boxes to Nothing, an unset string
      ' or array stays Nothing, and SetValueIfNotNull decides how those are handled.
      o = NAME
      dfi.SetValueIfNotNull("NAME", o)
      o = PICTURE
      dfi.SetValueIfNotNull("PICTURE", o)
      o = PICTURETHUMBNAIL
      dfi.SetValueIfNotNull("PICTURETHUMBNAIL", o)
      o = INDUSTRYCODEID
      dfi.SetValueIfNotNull("INDUSTRYCODEID", o)
      o = WEBADDRESS
      dfi.SetValueIfNotNull("WEBADDRESS", o)
      o = ADDRESS_ADDRESSTYPECODEID
      dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", o)
      o = ADDRESS_ADDRESSBLOCK
      dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", o)
      o = ADDRESS_CITY
      dfi.SetValueIfNotNull("ADDRESS_CITY", o)
      o = ADDRESS_STATEID
      dfi.SetValueIfNotNull("ADDRESS_STATEID", o)
      o = ADDRESS_POSTCODE
      dfi.SetValueIfNotNull("ADDRESS_POSTCODE", o)
      o = ADDRESS_COUNTRYID
      dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", o)
      ' The initialized flags and CERTIFICATIONDATA are non-null on a fresh instance, so they
      ' reach SetValueIfNotNull as False or 0 even if never assigned.
      o = ADDRESS_DONOTMAIL
      dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", o)
      o = ADDRESS_DONOTMAILREASONCODEID
      dfi.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", o)
      o = PHONE_PHONETYPECODEID
      dfi.SetValueIfNotNull("PHONE_PHONETYPECODEID", o)
      o = PHONE_NUMBER
      dfi.SetValueIfNotNull("PHONE_NUMBER", o)
      o = EMAILADDRESS_EMAILADDRESSTYPECODEID
      dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", o)
      o = EMAILADDRESS_EMAILADDRESS
      dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", o)
      o = SKIP_ADDING_SECURITYGROUPS
      dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", o)
      o = OMITFROMVALIDATION
      dfi.SetValueIfNotNull("OMITFROMVALIDATION", o)
      o = DPC
      dfi.SetValueIfNotNull("DPC", o)
      o = CART
      dfi.SetValueIfNotNull("CART", o)
      o = LOT
      dfi.SetValueIfNotNull("LOT", o)
      o = COUNTYCODEID
      dfi.SetValueIfNotNull("COUNTYCODEID", o)
      o = CONGRESSIONALDISTRICTCODEID
      dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", o)
      ' An unset date boxes to Nothing, just like the unset Guid ids above.
      o = LASTVALIDATIONATTEMPTDATE
      dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", o)
      o = VALIDATIONMESSAGE
      dfi.SetValueIfNotNull("VALIDATIONMESSAGE", o)
      o = CERTIFICATIONDATA
      dfi.SetValueIfNotNull("CERTIFICATIONDATA", o)
      o = SKIP_ADDING_SITES
      dfi.SetValueIfNotNull("SKIP_ADDING_SITES", o)
      ' The ZIPLOOKUPCOUNTRIES and VALIDATIONCOUNTRIES arrays are not written into the returned
      ' item. Only the scalar properties above are included.
      Return dfi

    End Function

    ''' <summary>
    ''' Sets the values of this <see cref="EducationOrganizationAddFormData"/> to the values found in the given data form item.
    ''' </summary>
    ''' <remarks>
    ''' Use the <see cref="ToDataFormItem()" /> method to export this <see cref="EducationOrganizationAddFormData"/> to a data form item.
    ''' </remarks>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As BB.XmlTypes.DataForms.DataFormItem)
      ' The public entry point for loading from an item. It just delegates, so it shares the
      ' Nothing guard and the skip-on-missing-key behaviour of SetValues.
      SetValues(dataFormItem)
    End Sub

  End Class

End Namespace
