' Holds the fields of an address add form as nullable properties and moves them to and from a
' DataFormItem. Loading runs through SetValues, reached from the reply and DataFormItem
' constructors and from SetValuesFromDataFormItem; it copies only the fields the item supplies, so
' the others keep their current values. Saving runs from ToDataFormItem to
' BuildDataFormItemForSave, which writes fifteen of the fields. SPOUSENAME, ISHOUSEHOLD,
' ISHOUSEHOLDMEMBER and the ZIPLOOKUPCOUNTRIES rows are loaded but never written back. The nested
' ZIPLOOKUPCOUNTRIES_DATAITEM holds one country row of that lookup collection.
Option Explicit On
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Address
''' <summary>
''' Provides a simple strongly-typed, run-time container for data and methods used for interacting with the "Eltelix.DorveTec.Constituent.Address.AddForm".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class AddressAddFormData
  Inherits Eltelix.DorveTec.WebAPI.AddFormData

  ''' <summary>
  ''' Initializes a new instance of the class.
  ''' </summary>
  ''' <remarks>
  ''' Use this default constructor if you are constructing the data to be posted when saving the form.
  ''' </remarks>
  Public Sub New()

  End Sub

  ''' <summary>
  ''' Initializes a new instance of the class.
  ''' </summary>
  Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
    ' If the reply is null or has no item, every property keeps its field default, for example
    ' DONOTMAIL False and STARTDATE at its "0000" initial value.
    If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
      SetValues(reply.DataFormItem)
    End If

  End Sub

  ''' <summary>
  ''' Nothing is accepted here, because SetValues returns at once and leaves the defaults in place.
  ''' </summary>
  Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    SetValues(dfi)
  End Sub

  ''' <summary>
  ''' Binds to the inherited string overload of SetValuesFromDataFormItem, not to the DataFormItem
  ''' override further down.
  ''' </summary>
  Public Sub New(ByVal dataFormItemXml As String)
    Me.SetValuesFromDataFormItem(dataFormItemXml)
  End Sub


  Public Property [ADDRESSTYPECODEID]() As Nullable(Of System.Guid)
    Get
      Return _ADDRESSTYPECODEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _ADDRESSTYPECODEID = value
    End Set
  End Property
  Private _ADDRESSTYPECODEID As Nullable(Of System.Guid)


  Public Property [ADDRESSBLOCK]() As String
    Get
      Return _ADDRESSBLOCK
    End Get
    Set(ByVal value As String)
      _ADDRESSBLOCK = value
    End Set
  End Property
  Private _ADDRESSBLOCK As String


  Public Property [CITY]() As String
    Get
      Return _CITY
    End Get
    Set(ByVal value As String)
      _CITY = value
    End Set
  End Property
  Private _CITY As String


  Public Property [STATEID]() As Nullable(Of System.Guid)
    Get
      Return _STATEID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _STATEID = value
    End Set
  End Property
  Private _STATEID As Nullable(Of System.Guid)


  Public Property [POSTCODE]() As String
    Get
      Return _POSTCODE
    End Get
    Set(ByVal value As String)
      _POSTCODE = value
    End Set
  End Property
  Private _POSTCODE As String


  Public Property [COUNTRYID]() As Nullable(Of System.Guid)
    Get
      Return _COUNTRYID
    End Get
    Set(ByVal value As Nullable(Of System.Guid))
      _COUNTRYID = value
    End Set
  End Property
  Private _COUNTRYID As Nullable(Of System.Guid)


  Public Property [DONOTMAIL]() As Nullable(Of Boolean)
    Get
      Return _DONOTMAIL
    End Get
    Set(ByVal value As Nullable(Of Boolean))
      _DONOTMAIL = value
    End Set
  End Property
  ''' <summary>
  ''' Because this starts as False rather than Nothing, a save with no assignment still writes
  ''' DONOTMAIL. UPDATEMATCHINGHOUSEHOLDADDRESSES has no initializer, so it stays Nothing and is
  ''' left out of the saved item until it is set.
  ''' </summary>
  Private _DONOTMAIL As Nullable(Of Boolean) = False


  Public Property [CART]() As String
    Get
      Return _CART
    End Get
    Set(ByVal value As String)
      _CART = value
    End Set
  End Property
  Private _CART As String


  Public Property [LOT]() As String
    Get
      Return _LOT
    End Get
    Set(ByVal value As String)
      _LOT = value
    End Set
  End Property
  Private _LOT As String


  Public Property [DPC]() As String
    Get
      Return _DPC
    End Get
    Set(ByVal value As String)
      _DPC = value
    End Set
  End Property
  Private _DPC As String


  Public Property [STARTDATE]() As MonthDay
    Get
      Return _STARTDATE
    End Get
    Set(ByVal value As MonthDay)
      _STARTDATE = value
    End Set
  End Property
  ''' <summary>
  ''' This is the value that gets saved when STARTDATE is never assigned, since
  ''' BuildDataFormItemForSave always passes this property's storage string.
  ''' </summary>
  Private _STARTDATE As MonthDay = "0000"


  Public Property [ENDDATE]() As MonthDay
    Get
      Return _ENDDATE
    End Get
    Set(ByVal value As MonthDay)
      _ENDDATE = value
    End Set
  End Property
  Private _ENDDATE As MonthDay = "0000"


  Public Property [PRIMARY]() As Nullable(Of Boolean)
    Get
      Return _PRIMARY
    End Get
    Set(ByVal value As Nullable(Of Boolean))
      _PRIMARY = value
    End Set
  End Property
  Private _PRIMARY As Nullable(Of Boolean) = False


  Public Property [SPOUSENAME]() As String
    Get
      Return _SPOUSENAME
    End Get
    Set(ByVal value As String)
      _SPOUSENAME = value
    End Set
  End Property
  Private _SPOUSENAME As String


  Public Property [UPDATEMATCHINGSPOUSEADDRESSES]() As Nullable(Of Boolean)
    Get
      Return _UPDATEMATCHINGSPOUSEADDRESSES
    End Get
    Set(ByVal value As Nullable(Of Boolean))
      _UPDATEMATCHINGSPOUSEADDRESSES = value
    End Set
  End Property
  Private _UPDATEMATCHINGSPOUSEADDRESSES As Nullable(Of Boolean) = False

  ''' <summary>
  ''' A public field rather than a property. It is filled only when the loaded item carries the
  ''' lookup collection, otherwise it stays Nothing, and the save never writes it.
  ''' </summary>
  Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()

  Public Property [ISHOUSEHOLD]() As Nullable(Of Boolean)
    Get
      Return _ISHOUSEHOLD
    End Get
    Set(ByVal value As Nullable(Of Boolean))
      _ISHOUSEHOLD = value
    End Set
  End Property
  Private _ISHOUSEHOLD As Nullable(Of Boolean)


  Public Property [ISHOUSEHOLDMEMBER]() As Nullable(Of Boolean)
    Get
      Return _ISHOUSEHOLDMEMBER
    End Get
    Set(ByVal value As Nullable(Of Boolean))
      _ISHOUSEHOLDMEMBER = value
    End Set
  End Property
  Private _ISHOUSEHOLDMEMBER As Nullable(Of Boolean)


  Public Property [UPDATEMATCHINGHOUSEHOLDADDRESSES]() As Nullable(Of Boolean)
    Get
      Return _UPDATEMATCHINGHOUSEHOLDADDRESSES
    End Get
    Set(ByVal value As Nullable(Of Boolean))
      _UPDATEMATCHINGHOUSEHOLDADDRESSES = value
    End Set
  End Property
  Private _UPDATEMATCHINGHOUSEHOLDADDRESSES As Nullable(Of Boolean)

  ''' <summary>
  ''' Returns the spec id of AddressAddForm, which ties this data to that form rather than to the
  ''' AddressAddForm2 spec.
  ''' </summary>
  Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
    Get
      Return AddressAddForm.SpecId
    End Get
  End Property

  Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    Return BuildDataFormItemForSave()
  End Function

  ''' <summary>
  ''' Each assignment happens only when the lookup for its field succeeds. A field missing from dfi
  ''' therefore keeps whatever value the instance already had, so a second call merges into the
  ''' first instead of resetting it.
  ''' </summary>
  Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    If dfi Is Nothing Then
      Return
    End If
    Dim ObjectValue As Object = Nothing
    Dim dffv As DataFormFieldValue = Nothing
    Dim StringValue As String = Nothing
    Dim GuidValue As Guid = Nothing

    If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", GuidValue) Then
      Me.ADDRESSTYPECODEID = GuidValue
    End If
    ' The temporaries are cleared between fields, and a property is set only on a successful
    ' lookup, so a missing field never receives the previous field's value.
    StringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", StringValue) Then
      Me.ADDRESSBLOCK = StringValue
    End If
    StringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("CITY", StringValue) Then
      Me.CITY = StringValue
    End If
    GuidValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("STATEID", GuidValue) Then
      Me.STATEID = GuidValue
    End If
    StringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("POSTCODE", StringValue) Then
      Me.POSTCODE = StringValue
    End If
    GuidValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("COUNTRYID", GuidValue) Then
      Me.COUNTRYID = GuidValue
    End If
    ' The flag is read as a plain Boolean and widened on assignment, so a successful read always
    ' stores True or False. Nothing survives only when the item lacks the field.
    Dim BooleanValue As Boolean = False
    If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", BooleanValue) Then
      Me.DONOTMAIL = BooleanValue
    End If
    StringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("CART", StringValue) Then
      Me.CART = StringValue
    End If
    StringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("LOT", StringValue) Then
      Me.LOT = StringValue
    End If
    StringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("DPC", StringValue) Then
      Me.DPC = StringValue
    End If
    ObjectValue = Nothing
    dffv = Nothing
    ' Dates skip TryGetValueForPropertyAssignment and read the raw value instead. Text is
    ' converted with DataListStringValueToMonthDay, any other value is cast to MonthDay, and
    ' Nothing or DBNull leaves the current date untouched.
    If dfi.TryGetValue("STARTDATE", dffv) Then
      If dffv IsNot Nothing Then
        ObjectValue = dffv.Value
        If ObjectValue IsNot Nothing AndAlso ObjectValue IsNot DBNull.Value Then
          If TypeOf ObjectValue Is String Then
            Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(ObjectValue, String))
          Else
            Me.STARTDATE = CType(ObjectValue, MonthDay)
          End If
        End If
      End If
    End If
    ObjectValue = Nothing
    dffv = Nothing
    ' Same three-way handling as STARTDATE, so both dates accept either stored text or a MonthDay
    ' object.
    If dfi.TryGetValue("ENDDATE", dffv) Then
      If dffv IsNot Nothing Then
        ObjectValue = dffv.Value
        If ObjectValue IsNot Nothing AndAlso ObjectValue IsNot DBNull.Value Then
          If TypeOf ObjectValue Is String Then
            Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(ObjectValue, String))
          Else
            Me.ENDDATE = CType(ObjectValue, MonthDay)
          End If
        End If
      End If
    End If
    BooleanValue = False
    If dfi.TryGetValueForPropertyAssignment("PRIMARY", BooleanValue) Then
      Me.PRIMARY = BooleanValue
    End If
    StringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", StringValue) Then
      Me.SPOUSENAME = StringValue
    End If
    BooleanValue = False
    If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", BooleanValue) Then
      Me.UPDATEMATCHINGSPOUSEADDRESSES = BooleanValue
    End If
    Dim ZIPLOOKUPCOUNTRIES_SDS As System.Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
    Dim ZIPLOOKUPCOUNTRIES_SD As ZIPLOOKUPCOUNTRIES_DATAITEM
    ObjectValue = Nothing
    dffv = Nothing
    If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dffv) Then
      If dffv IsNot Nothing Then
        ObjectValue = dffv.Value
        If ObjectValue IsNot Nothing AndAlso ObjectValue IsNot DBNull.Value Then
          ' Items is late-bound, so the value must expose that member at run time. Each element is
          ' then cast to DataFormItem in the loop, and an element of any other type throws.
          ObjectValue = CType(ObjectValue, Object).Items
          If ObjectValue IsNot Nothing Then
            ' Each child item becomes a new row, kept in the original order, and the list is
            ' turned into an array that replaces ZIPLOOKUPCOUNTRIES as a whole. For example, three
            ' child items give a three-element array, and an empty Items gives an empty array
            ' rather than Nothing.
            ZIPLOOKUPCOUNTRIES_SDS = New System.Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
            For Each LookupsDFI As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(ObjectValue, System.Collections.IEnumerable)
              ZIPLOOKUPCOUNTRIES_SD = New ZIPLOOKUPCOUNTRIES_DATAITEM
              ZIPLOOKUPCOUNTRIES_SD.SetValues(LookupsDFI)
              ZIPLOOKUPCOUNTRIES_SDS.Add(ZIPLOOKUPCOUNTRIES_SD)
            Next
            ObjectValue = ZIPLOOKUPCOUNTRIES_SDS.ToArray
            ZIPLOOKUPCOUNTRIES = CType(ObjectValue, ZIPLOOKUPCOUNTRIES_DATAITEM())
          End If
        End If
      End If
    End If
    BooleanValue = False
    If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", BooleanValue) Then
      Me.ISHOUSEHOLD = BooleanValue
    End If
    BooleanValue = False
    If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", BooleanValue) Then
      Me.ISHOUSEHOLDMEMBER = BooleanValue
    End If
    BooleanValue = False
    If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDADDRESSES", BooleanValue) Then
      Me.UPDATEMATCHINGHOUSEHOLDADDRESSES = BooleanValue
    End If
  End Sub

  ''' <summary>
  ''' Builds a fresh item holding only the saved fields, and values that are Nothing go through
  ''' SetValueIfNotNull, so an unset CITY, for example, is left off rather than written.
  ''' </summary>
  Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    Dim ObjectValue As Object = Nothing
    ObjectValue = Me.ADDRESSTYPECODEID
    dfi.SetValueIfNotNull("ADDRESSTYPECODEID", ObjectValue)
    ObjectValue = Me.ADDRESSBLOCK
    dfi.SetValueIfNotNull("ADDRESSBLOCK", ObjectValue)
    ObjectValue = Me.CITY
    dfi.SetValueIfNotNull("CITY", ObjectValue)
    ObjectValue = Me.STATEID
    dfi.SetValueIfNotNull("STATEID", ObjectValue)
    ObjectValue = Me.POSTCODE
    dfi.SetValueIfNotNull("POSTCODE", ObjectValue)
    ObjectValue = Me.COUNTRYID
    dfi.SetValueIfNotNull("COUNTRYID", ObjectValue)
    ObjectValue = Me.DONOTMAIL
    dfi.SetValueIfNotNull("DONOTMAIL", ObjectValue)
    ObjectValue = Me.CART
    dfi.SetValueIfNotNull("CART", ObjectValue)
    ObjectValue = Me.LOT
    dfi.SetValueIfNotNull("LOT", ObjectValue)
    ObjectValue = Me.DPC
    dfi.SetValueIfNotNull("DPC", ObjectValue)
    ' Dates are written as their storage string, the text form that the load path's string branch
    ' converts back into a MonthDay.
    ObjectValue = Me.STARTDATE.ToStorageString
    dfi.SetValueIfNotNull("STARTDATE", ObjectValue)
    ObjectValue = Me.ENDDATE.ToStorageString
    dfi.SetValueIfNotNull("ENDDATE", ObjectValue)
    ObjectValue = Me.PRIMARY
    dfi.SetValueIfNotNull("PRIMARY", ObjectValue)
    ObjectValue = Me.UPDATEMATCHINGSPOUSEADDRESSES
    dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", ObjectValue)
    ObjectValue = Me.UPDATEMATCHINGHOUSEHOLDADDRESSES
    dfi.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDADDRESSES", ObjectValue)
    Return dfi
  End Function

  ''' <summary>
  ''' The override sends the base class's item-based loading into SetValues, so this path follows
  ''' the same rule of merging without a reset.
  ''' </summary>
  Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    SetValues(dataFormItem)
  End Sub

  ''' <summary>
  ''' Row type for the ZIPLOOKUPCOUNTRIES collection, holding a country id with its name.
  ''' </summary>
  Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM

    Public Property [COUNTRYID]() As Nullable(Of System.Guid)
      Get
        Return _COUNTRYID
      End Get
      Set(ByVal value As Nullable(Of System.Guid))
        _COUNTRYID = value
      End Set
    End Property
    Private _COUNTRYID As Nullable(Of System.Guid)


    Public Property [COUNTRYNAME]() As String
      Get
        Return _COUNTRYNAME
      End Get
      Set(ByVal value As String)
        _COUNTRYNAME = value
      End Set
    End Property
    Private _COUNTRYNAME As String

    ''' <summary>
    ''' dfi must not be Nothing, because unlike the outer SetValues there is no guard and the first
    ''' lookup dereferences it.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim ObjectValue As Object = Nothing
      Dim dffv As DataFormFieldValue = Nothing
      Dim StringValue As String = Nothing
      Dim GuidValue As Guid = Nothing

      If dfi.TryGetValueForPropertyAssignment("COUNTRYID", GuidValue) Then
        Me.COUNTRYID = GuidValue
      End If
      StringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", StringValue) Then
        Me.COUNTRYNAME = StringValue
      End If
    End Sub

    ''' <summary>
    ''' Writes the row's two fields into a new item, with any that are Nothing passed through
    ''' SetValueIfNotNull like the outer save.
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim ObjectValue As Object = Nothing
      ObjectValue = Me.COUNTRYID
      dfi.SetValueIfNotNull("COUNTRYID", ObjectValue)
      ObjectValue = Me.COUNTRYNAME
      dfi.SetValueIfNotNull("COUNTRYNAME", ObjectValue)
      Return dfi
    End Function

  End Class

End Class

End Namespace
