' Holds the field values of one address-update batch row as properties and converts them to and
' from a DataFormItem, the name/value form the web API exchanges. Loading goes through the
' constructors or SetValuesFromDataFormItem into SetValues, which copies each named field it finds
' onto its property. Saving goes through ToDataFormItem into BuildDataFormItemForSave, which
' writes the properties back under the same field names. Both methods spell every field name as
' its own string, so a field that is renamed or added must be changed in both for a round trip to
' keep it. DataFormInstanceID ties the values to their form definition.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentAddressUpdateBatchRow

  ''' <summary>
  ''' Most properties are Nullable or String, so a value that was never supplied stays Nothing and
  ''' is kept apart from a real default such as False or zero.
  ''' </summary>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentAddressUpdateBatchRowEditForm2Data

    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    ''' <summary>
    ''' Creates an instance with no record ID, and its Nullable and String properties start as
    ''' Nothing until they are set.
    ''' </summary>
    Public Sub New()
      ' Nothing is converted with CStr so that the String overload of the base constructor is the
      ' one chosen.
      MyBase.New(CStr(Nothing))
    End Sub

    ''' <summary>
    ''' Builds the instance from a load round trip: the record ID comes from the request, and the
    ''' values come from the reply's DataFormItem when both exist.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, _
                   ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)

      ' request must not be Nothing, because only reply and its item are checked.
      MyBase.New(request.RecordID)

      ' A missing reply or item raises no error here, and the object is returned with its
      ' properties unset.
      If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
        SetValues(reply.DataFormItem)
      End If

    End Sub

    ''' <summary>
    ''' A Nothing item is skipped rather than dereferenced, which leaves the properties unset.
    ''' </summary>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If Not dfi Is Nothing Then SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Hands the XML text to the base class's SetValuesFromDataFormItem overload that takes a
    ''' String.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Private _ADDRESSID As System.Guid?
    Public Property ADDRESSID() As System.Guid?
      Get
        Return _ADDRESSID
      End Get
      Set(ByVal value As System.Guid?)
        _ADDRESSID = value
      End Set
    End Property

    Private _ADDRESSTYPECODEID As System.Guid?
    Public Property ADDRESSTYPECODEID() As System.Guid?
      Get
        Return _ADDRESSTYPECODEID
      End Get
      Set(ByVal value As System.Guid?)
        _ADDRESSTYPECODEID = value
      End Set
    End Property

    Private _COUNTRYID As System.Guid?
    Public Property COUNTRYID() As System.Guid?
      Get
        Return _COUNTRYID
      End Get
      Set(ByVal value As System.Guid?)
        _COUNTRYID = value
      End Set
    End Property

    Private _ADDRESSBLOCK As System.String
    Public Property ADDRESSBLOCK() As System.String
      Get
        Return _ADDRESSBLOCK
      End Get
      Set(ByVal value As System.String)
        _ADDRESSBLOCK = value
      End Set
    End Property

    Private _CITY As System.String
    Public Property CITY() As System.String
      Get
        Return _CITY
      End Get
      Set(ByVal value As System.String)
        _CITY = value
      End Set
    End Property

    Private _STATEID As System.Guid?
    Public Property STATEID() As System.Guid?
      Get
        Return _STATEID
      End Get
      Set(ByVal value As System.Guid?)
        _STATEID = value
      End Set
    End Property

    Private _POSTCODE As System.String
    Public Property POSTCODE() As System.String
      Get
        Return _POSTCODE
      End Get
      Set(ByVal value As System.String)
        _POSTCODE = value
      End Set
    End Property

    Private _ISPRIMARY As System.Boolean?
    Public Property ISPRIMARY() As System.Boolean?
      Get
        Return _ISPRIMARY
      End Get
      Set(ByVal value As System.Boolean?)
        _ISPRIMARY = value
      End Set
    End Property

    Private _DONOTMAIL As System.Boolean?
    Public Property DONOTMAIL() As System.Boolean?
      Get
        Return _DONOTMAIL
      End Get
      Set(ByVal value As System.Boolean?)
        _DONOTMAIL = value
      End Set
    End Property

    Private _UPDATEMATCHINGSPOUSEADDRESSES As System.Boolean?
    Public Property UPDATEMATCHINGSPOUSEADDRESSES() As System.Boolean?
      Get
        Return _UPDATEMATCHINGSPOUSEADDRESSES
      End Get
      Set(ByVal value As System.Boolean?)
        _UPDATEMATCHINGSPOUSEADDRESSES = value
      End Set
    End Property

    Private _SEQUENCE As System.Int32?
    Public Property SEQUENCE() As System.Int32?
      Get
        Return _SEQUENCE
      End Get
      Set(ByVal value As System.Int32?)
        _SEQUENCE = value
      End Set
    End Property

    Private _CART As System.String
    Public Property CART() As System.String
      Get
        Return _CART
      End Get
      Set(ByVal value As System.String)
        _CART = value
      End Set
    End Property

    Private _DPC As System.String
    Public Property DPC() As System.String
      Get
        Return _DPC
      End Get
      Set(ByVal value As System.String)
        _DPC = value
      End Set
    End Property

    Private _LOT As System.String
    Public Property LOT() As System.String
      Get
        Return _LOT
      End Get
      Set(ByVal value As System.String)
        _LOT = value
      End Set
    End Property

    Private _COUNTYCODEID As System.Guid?
    Public Property COUNTYCODEID() As System.Guid?
      Get
        Return _COUNTYCODEID
      End Get
      Set(ByVal value As System.Guid?)
        _COUNTYCODEID = value
      End Set
    End Property

    Private _OMITFROMVALIDATION As System.Boolean?
    Public Property OMITFROMVALIDATION() As System.Boolean?
      Get
        Return _OMITFROMVALIDATION
      End Get
      Set(ByVal value As System.Boolean?)
        _OMITFROMVALIDATION = value
      End Set
    End Property

    Private _CONGRESSIONALDISTRICTCODEID As System.Guid?
    Public Property CONGRESSIONALDISTRICTCODEID() As System.Guid?
      Get
        Return _CONGRESSIONALDISTRICTCODEID
      End Get
      Set(ByVal value As System.Guid?)
        _CONGRESSIONALDISTRICTCODEID = value
      End Set
    End Property

    Private _STATEHOUSEDISTRICTCODEID As System.Guid?
    Public Property STATEHOUSEDISTRICTCODEID() As System.Guid?
      Get
        Return _STATEHOUSEDISTRICTCODEID
      End Get
      Set(ByVal value As System.Guid?)
        _STATEHOUSEDISTRICTCODEID = value
      End Set
    End Property

    Private _STATESENATEDISTRICTCODEID As System.Guid?
    Public Property STATESENATEDISTRICTCODEID() As System.Guid?
      Get
        Return _STATESENATEDISTRICTCODEID
      End Get
      Set(ByVal value As System.Guid?)
        _STATESENATEDISTRICTCODEID = value
      End Set
    End Property

    Private _LOCALPRECINCTCODEID As System.Guid?
    Public Property LOCALPRECINCTCODEID() As System.Guid?
      Get
        Return _LOCALPRECINCTCODEID
      End Get
      Set(ByVal value As System.Guid?)
        _LOCALPRECINCTCODEID = value
      End Set
    End Property

    Private _INFOSOURCECODEID As System.Guid?
    Public Property INFOSOURCECODEID() As System.Guid?
      Get
        Return _INFOSOURCECODEID
      End Get
      Set(ByVal value As System.Guid?)
        _INFOSOURCECODEID = value
      End Set
    End Property

    Private _REGIONCODEID As System.Guid?
    Public Property REGIONCODEID() As System.Guid?
      Get
        Return _REGIONCODEID
      End Get
      Set(ByVal value As System.Guid?)
        _REGIONCODEID = value
      End Set
    End Property

    Private _LASTVALIDATIONATTEMPTDATE As System.DateTime?
    Public Property LASTVALIDATIONATTEMPTDATE() As System.DateTime?
      Get
        Return _LASTVALIDATIONATTEMPTDATE
      End Get
      Set(ByVal value As System.DateTime?)
        _LASTVALIDATIONATTEMPTDATE = value
      End Set
    End Property

    Private _VALIDATIONMESSAGE As System.String
    Public Property VALIDATIONMESSAGE() As System.String
      Get
        Return _VALIDATIONMESSAGE
      End Get
      Set(ByVal value As System.String)
        _VALIDATIONMESSAGE = value
      End Set
    End Property

    Private _CERTIFICATIONDATA As System.Int32?
    Public Property CERTIFICATIONDATA() As System.Int32?
      Get
        Return _CERTIFICATIONDATA
      End Get
      Set(ByVal value As System.Int32?)
        _CERTIFICATIONDATA = value
      End Set
    End Property

    Private _STARTDATE As Eltelix.DorveTec.MonthDay
    Public Property STARTDATE() As Eltelix.DorveTec.MonthDay
      Get
        Return _STARTDATE
      End Get
      Set(ByVal value As Eltelix.DorveTec.MonthDay)
        _STARTDATE = value
      End Set
    End Property

    Private _ENDDATE As Eltelix.DorveTec.MonthDay
    Public Property ENDDATE() As Eltelix.DorveTec.MonthDay
      Get
        Return _ENDDATE
      End Get
      Set(ByVal value As Eltelix.DorveTec.MonthDay)
        _ENDDATE = value
      End Set
    End Property

    Private _DONOTMAILREASONCODEID As System.Guid?
    Public Property DONOTMAILREASONCODEID() As System.Guid?
      Get
        Return _DONOTMAILREASONCODEID
      End Get
      Set(ByVal value As System.Guid?)
        _DONOTMAILREASONCODEID = value
      End Set
    End Property

    Private _UPDATEMATCHINGHOUSEHOLDADDRESSES As System.Boolean?
    Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES() As System.Boolean?
      Get
        Return _UPDATEMATCHINGHOUSEHOLDADDRESSES
      End Get
      Set(ByVal value As System.Boolean?)
        _UPDATEMATCHINGHOUSEHOLDADDRESSES = value
      End Set
    End Property

    Private _HASMATCHINGADDRESSES As System.Boolean?
    Public Property HASMATCHINGADDRESSES() As System.Boolean?
      Get
        Return _HASMATCHINGADDRESSES
      End Get
      Set(ByVal value As System.Boolean?)
        _HASMATCHINGADDRESSES = value
      End Set
    End Property

    ''' <summary>
    ''' Returns the SpecId of ConstituentAddressUpdateBatchRowEditForm2, which names the form
    ''' definition these values belong to.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ConstituentAddressUpdateBatchRowEditForm2.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Saving uses the same field names that SetValues reads, so an item produced here can be fed
    ''' back through SetValuesFromDataFormItem.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Merges the item into this instance. A property is assigned only when its field is found, so
    ''' fields absent from dfi keep whatever value the property already had and are not cleared. The
    ''' constructors check dfi for Nothing before calling.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

      ' d and dffv serve the hand-written reads of SEQUENCE, CERTIFICATIONDATA, STARTDATE and
      ' ENDDATE, while s, g, b and dt serve the typed TryGetValueForPropertyAssignment reads.
      Dim d As System.Object = Nothing
      Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim s As System.String = Nothing
      Dim g As System.Guid = System.Guid.Empty

      ' Each scratch variable is reset before the next lookup, so a value read for one field is
      ' never the starting value for another.
      If dfi.TryGetValueForPropertyAssignment("ADDRESSID", g) Then ADDRESSID = g
      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", g) Then ADDRESSTYPECODEID = g
      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then COUNTRYID = g
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", s) Then ADDRESSBLOCK = s
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("CITY", s) Then CITY = s
      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("STATEID", g) Then STATEID = g
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("POSTCODE", s) Then POSTCODE = s
      ' The flag fields land in Boolean? properties, so a found False is stored as False, which is
      ' distinct from the Nothing of a field that was absent.
      Dim b As System.Boolean = False
      If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", b) Then ISPRIMARY = b
      b = False
      If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", b) Then DONOTMAIL = b
      b = False
      If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", b) Then UPDATEMATCHINGSPOUSEADDRESSES = b
      d = Nothing
      dffv = Nothing
      ' SEQUENCE is read through the raw field value rather than a typed overload, because the
      ' branches below accept it either as text or as an already typed number.
      If dfi.TryGetValue("SEQUENCE", dffv) Then
        If dffv IsNot Nothing Then
          d = dffv.Value
          ' Nothing and DBNull both count as no value, and in either case SEQUENCE keeps its
          ' previous value instead of being set to Nothing.
          If d IsNot Nothing AndAlso _
              d IsNot System.DBNull.Value Then
            ' Text goes through DataListUtility.DataListStringValueToInt, and any other value is
            ' cast with CType, so a boxed Int32 of 7 becomes SEQUENCE = 7.
            If TypeOf d Is System.String Then
              SEQUENCE = DataListUtility.DataListStringValueToInt(CType(d, Global.System.String))
            Else
              SEQUENCE = CType(d, Global.System.Int32?)
            End If
          End If
        End If
      End If
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("CART", s) Then CART = s
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("DPC", s) Then DPC = s
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("LOT", s) Then LOT = s
      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", g) Then COUNTYCODEID = g
      b = False
      If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", b) Then OMITFROMVALIDATION = b
      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", g) Then CONGRESSIONALDISTRICTCODEID = g
      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", g) Then STATEHOUSEDISTRICTCODEID = g
      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", g) Then STATESENATEDISTRICTCODEID = g
      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", g) Then LOCALPRECINCTCODEID = g
      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", g) Then INFOSOURCECODEID = g
      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", g) Then REGIONCODEID = g
      ' dt is declared Nullable and is not reset, because it serves only this one field.
      Dim dt As System.DateTime?
      If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dt) Then LASTVALIDATIONATTEMPTDATE = dt
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", s) Then VALIDATIONMESSAGE = s
      d = Nothing
      dffv = Nothing
      ' CERTIFICATIONDATA follows the same text-or-number path as SEQUENCE, and Nothing or DBNull
      ' leaves the property unchanged.
      If dfi.TryGetValue("CERTIFICATIONDATA", dffv) Then
        If dffv IsNot Nothing Then
          d = dffv.Value
          If d IsNot Nothing AndAlso _
              d IsNot System.DBNull.Value Then
            If TypeOf d Is System.String Then
              CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(d, Global.System.String))
            Else
              CERTIFICATIONDATA = CType(d, Global.System.Int32?)
            End If
          End If
        End If
      End If
      d = Nothing
      dffv = Nothing
      ' STARTDATE accepts either a stored text form, parsed by DataListStringValueToMonthDay, or a
      ' value already typed as MonthDay. BuildDataFormItemForSave writes it back in text form
      ' through ToStorageString.
      If dfi.TryGetValue("STARTDATE", dffv) Then
        If dffv IsNot Nothing Then
          d = dffv.Value
          If d IsNot Nothing AndAlso _
              d IsNot System.DBNull.Value Then
            If TypeOf d Is System.String Then
              STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(d, Global.System.String))
            Else
              STARTDATE = CType(d, MonthDay)
            End If
          End If
        End If
      End If
      d = Nothing
      dffv = Nothing
      ' ENDDATE is read in exactly the same way as STARTDATE, including the case where Nothing or
      ' DBNull leaves it unchanged.
      If dfi.TryGetValue("ENDDATE", dffv) Then
        If dffv IsNot Nothing Then
          d = dffv.Value
          If d IsNot Nothing AndAlso _
              d IsNot System.DBNull.Value Then
            If TypeOf d Is System.String Then
              ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(d, Global.System.String))
            Else
              ENDDATE = CType(d, MonthDay)
            End If
          End If
        End If
      End If
      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", g) Then DONOTMAILREASONCODEID = g
      b = False
      If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDADDRESSES", b) Then UPDATEMATCHINGHOUSEHOLDADDRESSES = b
      b = False
      If dfi.TryGetValueForPropertyAssignment("HASMATCHINGADDRESSES", b) Then HASMATCHINGADDRESSES = b
    End Sub

    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' Builds a fresh item from the current properties. Nothing is carried over from any item the
      ' object was loaded from, so only the fields listed below are written.
      Dim ret As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      ' One Object slot is reused for every field. A Nullable with no value boxes to Nothing when
      ' assigned here, and that Nothing is what SetValueIfNotNull receives for an unset property.
      Dim v As Global.System.Object = Nothing

      v = ADDRESSID
      ret.SetValueIfNotNull("ADDRESSID", v)
      v = ADDRESSTYPECODEID
      ret.SetValueIfNotNull("ADDRESSTYPECODEID", v)
      v = COUNTRYID
      ret.SetValueIfNotNull("COUNTRYID", v)
      v = ADDRESSBLOCK
      ret.SetValueIfNotNull("ADDRESSBLOCK", v)
      v = CITY
      ret.SetValueIfNotNull("CITY", v)
      v = STATEID
      ret.SetValueIfNotNull("STATEID", v)
      v = POSTCODE
      ret.SetValueIfNotNull("POSTCODE", v)
      v = ISPRIMARY
      ret.SetValueIfNotNull("ISPRIMARY", v)
      v = DONOTMAIL
      ret.SetValueIfNotNull("DONOTMAIL", v)
      v = UPDATEMATCHINGSPOUSEADDRESSES
      ret.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", v)
      v = SEQUENCE
      ret.SetValueIfNotNull("SEQUENCE", v)
      v = CART
      ret.SetValueIfNotNull("CART", v)
      v = DPC
      ret.SetValueIfNotNull("DPC", v)
      v = LOT
      ret.SetValueIfNotNull("LOT", v)
      v = COUNTYCODEID
      ret.SetValueIfNotNull("COUNTYCODEID", v)
      v = OMITFROMVALIDATION
      ret.SetValueIfNotNull("OMITFROMVALIDATION", v)
      v = CONGRESSIONALDISTRICTCODEID
      ret.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", v)
      v = STATEHOUSEDISTRICTCODEID
      ret.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", v)
      v = STATESENATEDISTRICTCODEID
      ret.SetValueIfNotNull("STATESENATEDISTRICTCODEID", v)
      v = LOCALPRECINCTCODEID
      ret.SetValueIfNotNull("LOCALPRECINCTCODEID", v)
      v = INFOSOURCECODEID
      ret.SetValueIfNotNull("INFOSOURCECODEID", v)
      v = REGIONCODEID
      ret.SetValueIfNotNull("REGIONCODEID", v)
      v = LASTVALIDATIONATTEMPTDATE
      ret.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", v)
      v = VALIDATIONMESSAGE
      ret.SetValueIfNotNull("VALIDATIONMESSAGE", v)
      v = CERTIFICATIONDATA
      ret.SetValueIfNotNull("CERTIFICATIONDATA", v)
      ' The MonthDay properties are written as their storage string rather than as MonthDay
      ' values, which matches the text form SetValues can parse back.
      v = STARTDATE.ToStorageString()
      ret.SetValueIfNotNull("STARTDATE", v)
      v = ENDDATE.ToStorageString()
      ret.SetValueIfNotNull("ENDDATE", v)
      v = DONOTMAILREASONCODEID
      ret.SetValueIfNotNull("DONOTMAILREASONCODEID", v)
      v = UPDATEMATCHINGHOUSEHOLDADDRESSES
      ret.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDADDRESSES", v)
      v = HASMATCHINGADDRESSES
      ret.SetValueIfNotNull("HASMATCHINGADDRESSES", v)

      Return ret
    End Function

    ''' <summary>
    ''' Sends the base class's overridable load entry point to SetValues, so loading through the
    ''' base type merges values in the same way the constructors do.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class

End Namespace
