' Holds the field values of an address edit form and moves them between a DataFormItem and typed
' properties. Loading funnels into SetValues, which the data-taking constructors and the public
' SetValuesFromDataFormItem override all call. SetValues reads each field by name and assigns it
' only when present, so absent fields keep their current values. Saving goes the other way:
' ToDataFormItem calls BuildDataFormItemForSave, which writes only part of what is loaded. NCOA
' fields, HASCONTACTS, the two household flags, the three row lists and ORIGINCODE flow one way,
' from the item into this object. Three nested row classes mirror the same load and save pair for
' each list, and an enum types ORIGINCODE.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Namespace EditForms.Address

  ''' <summary>
  ''' A sealed data holder for one address edit record. Properties are nullable wherever the form
  ''' may omit a value, so a property still Nothing after loading was never assigned by SetValues,
  ''' which keeps it distinct from an explicit False or zero.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class AddressEditForm3Data
    Inherits EditFormData

    Public Sub New()
      ' Passes Nothing as the record ID, so an instance built this way is tied to no record and
      ' every property stays Nothing until it is set directly.
      MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Used after a load round trip: the record ID is taken from the request, not the reply, so
    ''' request must not be Nothing even when reply is.
    ''' </summary>
    Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)
      MyBase.New(request.RecordID)
      ' A Nothing reply, or a reply without a DataFormItem, leaves every property unassigned
      ' instead of failing; only the record ID from the request is kept.
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        Me.SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' No MyBase call appears, so the base type's parameterless constructor runs and no record ID
    ''' is set; a Nothing item yields an instance whose properties are all still Nothing.
    ''' </summary>
    Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If dfi IsNot Nothing Then
        SetValues(dfi)
      End If
    End Sub

    ''' <summary>
    ''' Hands the raw XML text to the String overload of SetValuesFromDataFormItem; the DataFormItem
    ''' overload further down is the one that forwards to SetValues.
    ''' </summary>
    Public Sub New(dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    'Field properties
    '================

    '        Address Type
    '        ADDRESSTYPECODEID
    '        SEE DATA LISTS: ADDRESSCHANGEREASON
    Public Property ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
    '        Full Address
    '        ADDRESSBLOCK

    Public Property ADDRESSBLOCK As String
    '        City
    '        CITY

    Public Property CITY As String
    '        State
    '        STATEID
    '        SEE DATA LISTS: ALL_STATES

    Public Property STATEID As System.Nullable(Of System.Guid)
    '        Postcode
    '        POSTCODE

    Public Property POSTCODE As String
    '        Country
    '        COUNTRYID
    '        SEE DATA LISTS: CONSTITUENTADDRESSIMPORT_COUNTRIES

    Public Property COUNTRYID As System.Nullable(Of System.Guid)
    '        CART
    '        CART

    Public Property CART As String
    '        DPC
    '        DPC

    Public Property DPC As String
    '        LOT
    '        LOT

    Public Property LOT As String
    '        From
    '        STARTDATE

    Public Property STARTDATE As MonthDay
    '        To
    '        ENDDATE

    Public Property ENDDATE As MonthDay
    '        Is primary
    '        PRIMARY

    Public Property PRIMARY As System.Nullable(Of Boolean)
    '        Do not mail
    '        DONOTMAIL

    Public Property DONOTMAIL As System.Nullable(Of Boolean)
    '        Omit from address validation
    '        OMITFROMVALIDATION

    Public Property OMITFROMVALIDATION As System.Nullable(Of Boolean)
    '        County
    '        COUNTYCODEID
    '        SEE DATA LISTS: ACTIVECOUNTIESFORCOUNTRY

    Public Property COUNTYCODEID As System.Nullable(Of System.Guid)
    '        Congressional district
    '        CONGRESSIONALDISTRICTCODEID

    Public Property CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
    '        State house district
    '        STATEHOUSEDISTRICTCODEID

    Public Property STATEHOUSEDISTRICTCODEID As System.Nullable(Of System.Guid)
    '        State senate district
    '        STATESENATEDISTRICTCODEID

    Public Property STATESENATEDISTRICTCODEID As System.Nullable(Of System.Guid)
    '        Local precinct
    '        LOCALPRECINCTCODEID

    Public Property LOCALPRECINCTCODEID As System.Nullable(Of System.Guid)
    '        Info Source
    '        INFOSOURCECODEID

    Public Property INFOSOURCECODEID As System.Nullable(Of System.Guid)
    '        Local region
    '        REGIONCODEID

    Public Property REGIONCODEID As System.Nullable(Of System.Guid)
    '        LAST VALIDATION ATTEMPTED:
    '        LASTVALIDATIONATTEMPTDATE

    Public Property LASTVALIDATIONATTEMPTDATE As System.Nullable(Of DateTime)
    '        VALIDATION MESSAGE:
    '        VALIDATIONMESSAGE

    Public Property VALIDATIONMESSAGE As String
    '        CERTIFICATION DATA:
    '        CERTIFICATIONDATA

    Public Property CERTIFICATIONDATA As System.Nullable(Of Integer)
    '        LAST SUBMITTED TO NCOA
    '        NCOALASTSUBMITDATE

    Public Property NCOALASTSUBMITDATE As System.Nullable(Of DateTime)
    '        NCOA RETURN:
    '        NCOARETURN

    Public Property NCOARETURN As String
    '        NCOA FOOTNOTE:
    '        NCOAFOOTNOTE

    Public Property NCOAFOOTNOTE As String
    '        NCOA DPV FOOTNOTE:
    '        NCOADPVFOOTNOTE

    Public Property NCOADPVFOOTNOTE As String
    '        NCOA MOVE DATE:
    '        NCOAMOVEDATE

    Public Property NCOAMOVEDATE As FuzzyDate
    '        NCOA DMA Suppression
    '        NCOADMASUPPRESSION

    Public Property NCOADMASUPPRESSION As System.Nullable(Of Boolean)
    '        NCOA MAIL GRADE:
    '        NCOAMAILGRADE

    Public Property NCOAMAILGRADE As String
    '        Custom datalist for autocomplete.
    '        ZIPLOOKUPCOUNTRIES_DATAITEM
    '        SEE DATA LISTS: ZIPLOOKUPCOUNTRIES

    Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
    '        Custom datalist for autocomplete.
    '        VALIDATIONCOUNTRIES_DATAITEM
    '        SEE DATA LISTS: VALIDATIONCOUNTRIES

    Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
    '        Update contacts
    '        UPDATECONTACTS

    Public Property UPDATECONTACTS As System.Nullable(Of Boolean)
    '        HASCONTACTS
    '        HASCONTACTS

    Public Property HASCONTACTS As System.Nullable(Of Boolean)
    '        Do not mail reason
    '        DONOTMAILREASONCODEID

    Public Property DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
    '        Is household
    '        ISHOUSEHOLD

    Public Property ISHOUSEHOLD As System.Nullable(Of Boolean)
    '        Is household member
    '        ISHOUSEHOLDMEMBER

    Public Property ISHOUSEHOLDMEMBER As System.Nullable(Of Boolean)
    '        Update matching household addresses
    '        UPDATEMATCHINGHOUSEHOLDADDRESSES

    Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As System.Nullable(Of Boolean)
    '        Custom datalist for autocomplete.
    '        MATCHINGHOUSEHOLDMEMBERS_DATAITEM
    '        SEE DATA LISTS: MATCHINGHOUSEHOLDMEMBERS

    Public MATCHINGHOUSEHOLDMEMBERS As MATCHINGHOUSEHOLDMEMBERS_DATAITEM()
    '        origin code.
    '        ORIGINCODE

    Public Property ORIGINCODE As ORIGINCODEVALUES


    '=========================================================================================================
    '                          DATA SAVING AND LOADING SUPPORT
    '=========================================================================================================

    'DataFormInstanceID
    '######################
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
      Get
        ' Returns the shared spec ID exposed by AddressEditForm3 rather than anything held per
        ' instance, so every instance reports the same form instance ID whatever record it
        ' carries.
        Return AddressEditForm3.SpecId
      End Get
    End Property

    'ToDataFormItem()
    '######################
    Public Overrides Function ToDataFormItem() As DataFormItem
      ' The save path writes only part of what SetValues reads: NCOA fields, HASCONTACTS,
      ' ISHOUSEHOLD, ISHOUSEHOLDMEMBER, the three list arrays and ORIGINCODE are loaded but never
      ' placed in the returned item, so changing them on this object has no effect on what is
      ' saved.
      Return BuildDataFormItemForSave()
    End Function

    '#####################################################################################################################
    'SetValues(dfi As DataFormItem) - For loading data
    '#####################################################################################################################
    Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      ' Copies each field present in dfi onto the matching property. A missing field leaves its
      ' property untouched, so calling this on an instance that is already loaded merges values
      ' rather than replacing them. dfi must not be Nothing, because its methods are called
      ' without a check. Simple fields go through TryGetValueForPropertyAssignment with a typed
      ' temporary. Fields that need conversion (postcode, month-day dates, certification data,
      ' move date, lists and origin code) read the raw DataFormFieldValue and convert it by hand.
      Dim tBool As Boolean
      Dim tDateTime As DateTime?
      Dim tDFFV As DataFormFieldValue = Nothing
      Dim tObj As Object = Nothing
      Dim tStr As String = Nothing
      ' tGuid is shared by every Guid field below; unlike the string and Boolean temporaries it is
      ' not cleared before each read, only after a successful assignment.
      Dim tGuid As Guid = Nothing
      '       Address Type
      '        ADDRESSTYPECODEID
      '        SEE DATA LISTS: ADDRESSCHANGEREASON
      If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", tGuid) Then
        ' The Guid temporary widens into the Nullable(Of Guid) property, so once the field is
        ' found the property has HasValue True.
        Me.ADDRESSTYPECODEID = tGuid
        tGuid = Nothing
      End If
      '       Full Address
      '        ADDRESSBLOCK
      tStr = Nothing
      ' Clearing tStr before and after each read keeps every string field's read independent of
      ' the one before it.
      If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", tStr) Then
        Me.ADDRESSBLOCK = tStr
        tStr = Nothing
      End If
      '       City
      '        CITY
      tStr = Nothing
      If dfi.TryGetValueForPropertyAssignment("CITY", tStr) Then
        Me.CITY = tStr
        tStr = Nothing
      End If
      '       State
      '        STATEID
      '        SEE DATA LISTS: ALL_STATES
      If dfi.TryGetValueForPropertyAssignment("STATEID", tGuid) Then
        Me.STATEID = tGuid
        tGuid = Nothing
      End If
      '       Postcode
      '        POSTCODE
      tObj = Nothing
      tDFFV = Nothing
      ' POSTCODE is read as a raw field value rather than through the typed helper, so non-string
      ' values are accepted. Both branches apply CStr, so a numeric postcode of 2000 becomes the
      ' string "2000".
      If dfi.TryGetValue("POSTCODE", tDFFV) Then
        If tDFFV IsNot Nothing Then
          tObj = tDFFV.Value
          ' A Nothing field value or DBNull skips the assignment and leaves POSTCODE as it was;
          ' the same guard precedes every raw-value field below.
          If tObj IsNot Nothing AndAlso Not tObj Is System.DBNull.Value Then
            If TypeOf (tObj) Is String Then
              Me.POSTCODE = CStr(tObj)
            Else
              Me.POSTCODE = CStr(tObj)
            End If
          End If
        End If
      End If
      '       Country
      '        COUNTRYID
      '        SEE DATA LISTS: CONSTITUENTADDRESSIMPORT_COUNTRIES
      If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tGuid) Then
        Me.COUNTRYID = tGuid
        tGuid = Nothing
      End If
      '       CART
      '        CART
      tStr = Nothing
      If dfi.TryGetValueForPropertyAssignment("CART", tStr) Then
        Me.CART = tStr
        tStr = Nothing
      End If
      '       DPC
      '        DPC
      tStr = Nothing
      If dfi.TryGetValueForPropertyAssignment("DPC", tStr) Then
        Me.DPC = tStr
        tStr = Nothing
      End If
      '       LOT
      '        LOT
      tStr = Nothing
      If dfi.TryGetValueForPropertyAssignment("LOT", tStr) Then
        Me.LOT = tStr
        tStr = Nothing
      End If
      '       From
      '        STARTDATE
      tObj = Nothing
      tDFFV = Nothing
      ' The start date may arrive as its stored string form, which DataListStringValueToMonthDay
      ' parses, or already as a MonthDay. Any other type makes DirectCast throw
      ' InvalidCastException, which aborts the rest of the load and leaves later fields unset.
      If dfi.TryGetValue("STARTDATE", tDFFV) Then
        If tDFFV IsNot Nothing Then
          tObj = tDFFV.Value
          If tObj IsNot Nothing AndAlso Not tObj Is System.DBNull.Value Then
            If TypeOf (tObj) Is String Then
              Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CStr(tObj))
            Else
              Me.STARTDATE = DirectCast(tObj, MonthDay)
            End If
          End If
        End If
      End If
      '       To
      '        ENDDATE
      tObj = Nothing
      tDFFV = Nothing
      ' Same handling as STARTDATE; nothing here compares the two dates, so an end that falls
      ' before the start is accepted.
      If dfi.TryGetValue("ENDDATE", tDFFV) Then
        If tDFFV IsNot Nothing Then
          tObj = tDFFV.Value
          If tObj IsNot Nothing AndAlso Not tObj Is System.DBNull.Value Then
            If TypeOf (tObj) Is String Then
              Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CStr(tObj))
            Else
              Me.ENDDATE = DirectCast(tObj, MonthDay)
            End If
          End If
        End If
      End If
      '       Is primary
      '        PRIMARY
      tBool = False
      ' tBool is cleared to False before each read, and set to Nothing (also False for a Boolean)
      ' after it. The property receives a Nullable holding the value read, so a False from the
      ' item stays distinct from a field that never arrived.
      If dfi.TryGetValueForPropertyAssignment("PRIMARY", tBool) Then
        Me.PRIMARY = tBool
        tBool = Nothing
      End If
      '       Do not mail
      '        DONOTMAIL
      tBool = False
      If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", tBool) Then
        Me.DONOTMAIL = tBool
        tBool = Nothing
      End If
      '       Omit from address validation
      '        OMITFROMVALIDATION
      tBool = False
      If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", tBool) Then
        Me.OMITFROMVALIDATION = tBool
        tBool = Nothing
      End If
      '       County
      '        COUNTYCODEID
      '        SEE DATA LISTS: ACTIVECOUNTIESFORCOUNTRY
      If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", tGuid) Then
        Me.COUNTYCODEID = tGuid
        tGuid = Nothing
      End If
      '       Congressional district
      '        CONGRESSIONALDISTRICTCODEID
      If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", tGuid) Then
        Me.CONGRESSIONALDISTRICTCODEID = tGuid
        tGuid = Nothing
      End If
      '       State house district
      '        STATEHOUSEDISTRICTCODEID
      If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", tGuid) Then
        Me.STATEHOUSEDISTRICTCODEID = tGuid
        tGuid = Nothing
      End If
      '       State senate district
      '        STATESENATEDISTRICTCODEID
      If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", tGuid) Then
        Me.STATESENATEDISTRICTCODEID = tGuid
        tGuid = Nothing
      End If
      '       Local precinct
      '        LOCALPRECINCTCODEID
      If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", tGuid) Then
        Me.LOCALPRECINCTCODEID = tGuid
        tGuid = Nothing
      End If
      '       Info Source
      '        INFOSOURCECODEID
      If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", tGuid) Then
        Me.INFOSOURCECODEID = tGuid
        tGuid = Nothing
      End If
      '       Local region
      '        REGIONCODEID
      If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", tGuid) Then
        Me.REGIONCODEID = tGuid
        tGuid = Nothing
      End If
      '       LAST VALIDATION ATTEMPTED:
      '        LASTVALIDATIONATTEMPTDATE
      If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", tDateTime) Then
        ' tDateTime is already nullable, so the helper's result is assigned as it is; it is
        ' cleared only after a successful read.
        Me.LASTVALIDATIONATTEMPTDATE = tDateTime
        tDateTime = Nothing
      End If
      '       VALIDATION MESSAGE:
      '        VALIDATIONMESSAGE
      tStr = Nothing
      If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", tStr) Then
        Me.VALIDATIONMESSAGE = tStr
        tStr = Nothing
      End If
      '       CERTIFICATION DATA:
      '        CERTIFICATIONDATA
      tObj = Nothing
      tDFFV = Nothing
      ' A string value is parsed with DataListStringValueToInt. Any other value is unboxed by
      ' DirectCast to Nullable(Of Integer), which works for a boxed Integer such as 3 but throws
      ' InvalidCastException for a boxed Long or Decimal.
      If dfi.TryGetValue("CERTIFICATIONDATA", tDFFV) Then
        If tDFFV IsNot Nothing Then
          tObj = tDFFV.Value
          If tObj IsNot Nothing AndAlso Not tObj Is System.DBNull.Value Then
            If TypeOf (tObj) Is String Then
              Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CStr(tObj))
            Else
              Me.CERTIFICATIONDATA = DirectCast(tObj, System.Nullable(Of Integer))
            End If
          End If
        End If
      End If
      '       LAST SUBMITTED TO NCOA
      '        NCOALASTSUBMITDATE
      If dfi.TryGetValueForPropertyAssignment("NCOALASTSUBMITDATE", tDateTime) Then
        ' This and the following NCOA fields are read here, but BuildDataFormItemForSave never
        ' writes them.
        Me.NCOALASTSUBMITDATE = tDateTime
        tDateTime = Nothing
      End If
      '       NCOA RETURN:
      '        NCOARETURN
      tStr = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOARETURN", tStr) Then
        Me.NCOARETURN = tStr
        tStr = Nothing
      End If
      '       NCOA FOOTNOTE:
      '        NCOAFOOTNOTE
      tStr = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOAFOOTNOTE", tStr) Then
        Me.NCOAFOOTNOTE = tStr
        tStr = Nothing
      End If
      '       NCOA DPV FOOTNOTE:
      '        NCOADPVFOOTNOTE
      tStr = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOADPVFOOTNOTE", tStr) Then
        Me.NCOADPVFOOTNOTE = tStr
        tStr = Nothing
      End If
      '       NCOA MOVE DATE:
      '        NCOAMOVEDATE
      tObj = Nothing
      tDFFV = Nothing
      ' Same dual acceptance as the month-day fields, but producing a FuzzyDate. A string is
      ' parsed by DataListStringValueToFuzzyDate and a FuzzyDate passes through; anything else
      ' throws.
      If dfi.TryGetValue("NCOAMOVEDATE", tDFFV) Then
        If tDFFV IsNot Nothing Then
          tObj = tDFFV.Value
          If tObj IsNot Nothing AndAlso Not tObj Is System.DBNull.Value Then
            If TypeOf (tObj) Is String Then
              Me.NCOAMOVEDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(tObj))
            Else
              Me.NCOAMOVEDATE = DirectCast(tObj, FuzzyDate)
            End If
          End If
        End If
      End If
      '       NCOA DMA Suppression
      '        NCOADMASUPPRESSION
      tBool = False
      If dfi.TryGetValueForPropertyAssignment("NCOADMASUPPRESSION", tBool) Then
        Me.NCOADMASUPPRESSION = tBool
        tBool = Nothing
      End If
      '       NCOA MAIL GRADE:
      '        NCOAMAILGRADE
      tStr = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOAMAILGRADE", tStr) Then
        Me.NCOAMAILGRADE = tStr
        tStr = Nothing
      End If
      '       Custom datalist for autocomplete.
      '        ZIPLOOKUPCOUNTRIES_DATAITEM
      '        SEE DATA LISTS: ZIPLOOKUPCOUNTRIES
      tObj = Nothing
      tDFFV = Nothing
      ' List fields carry nested rows rather than a scalar value, each row being its own
      ' DataFormItem.
      If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", tDFFV) Then
        If tDFFV IsNot Nothing Then
          tObj = tDFFV.Value
          If tObj IsNot Nothing AndAlso Not tObj Is System.DBNull.Value Then
            ' Items is resolved by late binding on Object, so the field value must expose an Items
            ' member at run time; the loop then requires each element to convert to DataFormItem,
            ' or it throws InvalidCastException.
            tObj = tObj.Items
            ' A Nothing Items leaves ZIPLOOKUPCOUNTRIES untouched, while an empty Items yields an
            ' empty array rather than Nothing, so no list and an empty list stay distinguishable.
            If tObj IsNot Nothing Then
              Dim tList As New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
              Dim tDataItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
              Dim tMultiSelectValueItem As ZIPLOOKUPCOUNTRIES_DATAITEM
              ' Each row gets its own ZIPLOOKUPCOUNTRIES_DATAITEM, filled by that class's
              ' SetValues, and row order is kept: two incoming rows give a two-element array in
              ' the same order.
              For Each tDataItem In tObj
                tMultiSelectValueItem = New ZIPLOOKUPCOUNTRIES_DATAITEM
                tMultiSelectValueItem.SetValues(tDataItem)
                tList.Add(tMultiSelectValueItem)
              Next
              ' The finished array replaces the property outright rather than appending, so rows
              ' from an earlier load are discarded.
              tObj = tList.ToArray
              Me.ZIPLOOKUPCOUNTRIES = tObj
            End If
          End If
        End If
      End If
      '       Custom datalist for autocomplete.
      '        VALIDATIONCOUNTRIES_DATAITEM
      '        SEE DATA LISTS: VALIDATIONCOUNTRIES
      tObj = Nothing
      tDFFV = Nothing
      ' Same row conversion as ZIPLOOKUPCOUNTRIES, building VALIDATIONCOUNTRIES_DATAITEM rows that
      ' carry a country ID and a BROWSABLE flag.
      If dfi.TryGetValue("VALIDATIONCOUNTRIES", tDFFV) Then
        If tDFFV IsNot Nothing Then
          tObj = tDFFV.Value
          If tObj IsNot Nothing AndAlso Not tObj Is System.DBNull.Value Then
            tObj = tObj.Items
            If tObj IsNot Nothing Then
              Dim tList As New List(Of VALIDATIONCOUNTRIES_DATAITEM)
              Dim tDataItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
              Dim tMultiSelectValueItem As VALIDATIONCOUNTRIES_DATAITEM
              For Each tDataItem In tObj
                tMultiSelectValueItem = New VALIDATIONCOUNTRIES_DATAITEM
                tMultiSelectValueItem.SetValues(tDataItem)
                tList.Add(tMultiSelectValueItem)
              Next
              tObj = tList.ToArray
              Me.VALIDATIONCOUNTRIES = tObj
            End If
          End If
        End If
      End If
      '       Update contacts
      '        UPDATECONTACTS
      tBool = False
      If dfi.TryGetValueForPropertyAssignment("UPDATECONTACTS", tBool) Then
        Me.UPDATECONTACTS = tBool
        tBool = Nothing
      End If
      '       HASCONTACTS
      '        HASCONTACTS
      tBool = False
      ' HASCONTACTS, ISHOUSEHOLD and ISHOUSEHOLDMEMBER are read but not written on save, unlike
      ' UPDATECONTACTS and UPDATEMATCHINGHOUSEHOLDADDRESSES, which are written.
      If dfi.TryGetValueForPropertyAssignment("HASCONTACTS", tBool) Then
        Me.HASCONTACTS = tBool
        tBool = Nothing
      End If
      '       Do not mail reason
      '        DONOTMAILREASONCODEID
      If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", tGuid) Then
        Me.DONOTMAILREASONCODEID = tGuid
        tGuid = Nothing
      End If
      '       Is household
      '        ISHOUSEHOLD
      tBool = False
      If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", tBool) Then
        Me.ISHOUSEHOLD = tBool
        tBool = Nothing
      End If
      '       Is household member
      '        ISHOUSEHOLDMEMBER
      tBool = False
      If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", tBool) Then
        Me.ISHOUSEHOLDMEMBER = tBool
        tBool = Nothing
      End If
      '       Update matching household addresses
      '        UPDATEMATCHINGHOUSEHOLDADDRESSES
      tBool = False
      If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDADDRESSES", tBool) Then
        Me.UPDATEMATCHINGHOUSEHOLDADDRESSES = tBool
        tBool = Nothing
      End If
      '       Custom datalist for autocomplete.
      '        MATCHINGHOUSEHOLDMEMBERS_DATAITEM
      '        SEE DATA LISTS: MATCHINGHOUSEHOLDMEMBERS
      tObj = Nothing
      tDFFV = Nothing
      ' Rows become MATCHINGHOUSEHOLDMEMBERS_DATAITEM objects holding a constituent ID, name and
      ' relationship text; like the other lists, this array is absent from the saved item.
      If dfi.TryGetValue("MATCHINGHOUSEHOLDMEMBERS", tDFFV) Then
        If tDFFV IsNot Nothing Then
          tObj = tDFFV.Value
          If tObj IsNot Nothing AndAlso Not tObj Is System.DBNull.Value Then
            tObj = tObj.Items
            If tObj IsNot Nothing Then
              Dim tList As New List(Of MATCHINGHOUSEHOLDMEMBERS_DATAITEM)
              Dim tDataItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
              Dim tMultiSelectValueItem As MATCHINGHOUSEHOLDMEMBERS_DATAITEM
              For Each tDataItem In tObj
                tMultiSelectValueItem = New MATCHINGHOUSEHOLDMEMBERS_DATAITEM
                tMultiSelectValueItem.SetValues(tDataItem)
                tList.Add(tMultiSelectValueItem)
              Next
              tObj = tList.ToArray
              Me.MATCHINGHOUSEHOLDMEMBERS = tObj
            End If
          End If
        End If
      End If
      '       origin code.
      '        ORIGINCODE
      tObj = Nothing
      tDFFV = Nothing
      ' A string goes through DataListStringValueToInt and any other value through CInt, which
      ' throws if it cannot convert. The integer is then converted to ORIGINCODEVALUES, so 0 gives
      ' User and 1 gives Web_Forms, while any other integer yields an enum value with no named
      ' member rather than an error.
      If dfi.TryGetValue("ORIGINCODE", tDFFV) Then
        If tDFFV IsNot Nothing Then
          tObj = tDFFV.Value
          If tObj IsNot Nothing AndAlso Not tObj Is System.DBNull.Value Then
            If TypeOf (tObj) Is String Then
              Me.ORIGINCODE = DataListUtility.DataListStringValueToInt(CStr(tObj))
            Else
              Me.ORIGINCODE = CInt(tObj)
            End If
          End If
        End If
      End If
    End Sub 'SetValues(dfi as DataFormItem)       

    '#####################################################################################################################
    'BuildDataFormItemForSave() - For saving data 
    '#####################################################################################################################
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' Creates a new item on every call and copies the writable fields into it in declaration
      ' order. Each property is boxed into tObj first, and boxing a Nullable with no value gives
      ' Nothing, so unassigned Guid, Boolean, Integer and date properties reach SetValueIfNotNull
      ' as Nothing, just as unset strings do.
      Dim retDFI As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      Dim tObj As Object = Nothing


      '       Address Type
      '        ADDRESSTYPECODEID
      '        SEE DATA LISTS: ADDRESSCHANGEREASON
      tObj = ADDRESSTYPECODEID
      retDFI.SetValueIfNotNull("ADDRESSTYPECODEID", tObj)

      '       Full Address
      '        ADDRESSBLOCK
      tObj = ADDRESSBLOCK
      retDFI.SetValueIfNotNull("ADDRESSBLOCK", tObj)

      '       City
      '        CITY
      tObj = CITY
      retDFI.SetValueIfNotNull("CITY", tObj)

      '       State
      '        STATEID
      '        SEE DATA LISTS: ALL_STATES
      tObj = STATEID
      retDFI.SetValueIfNotNull("STATEID", tObj)

      '       Postcode
      '        POSTCODE
      tObj = POSTCODE
      ' The postcode is written back as a string even if the loaded value was numeric, since
      ' SetValues already converted it with CStr.
      retDFI.SetValueIfNotNull("POSTCODE", tObj)

      '       Country
      '        COUNTRYID
      '        SEE DATA LISTS: CONSTITUENTADDRESSIMPORT_COUNTRIES
      tObj = COUNTRYID
      retDFI.SetValueIfNotNull("COUNTRYID", tObj)

      '       CART
      '        CART
      tObj = CART
      retDFI.SetValueIfNotNull("CART", tObj)

      '       DPC
      '        DPC
      tObj = DPC
      retDFI.SetValueIfNotNull("DPC", tObj)

      '       LOT
      '        LOT
      tObj = LOT
      retDFI.SetValueIfNotNull("LOT", tObj)

      '       From
      '        STARTDATE
      tObj = STARTDATE.ToStorageString
      ' Month-day values are written as their storage string, the form that SetValues accepts
      ' through its DataListStringValueToMonthDay branch.
      retDFI.SetValueIfNotNull("STARTDATE", tObj)

      '       To
      '        ENDDATE
      tObj = ENDDATE.ToStorageString
      retDFI.SetValueIfNotNull("ENDDATE", tObj)

      '       Is primary
      '        PRIMARY
      tObj = PRIMARY
      retDFI.SetValueIfNotNull("PRIMARY", tObj)

      '       Do not mail
      '        DONOTMAIL
      tObj = DONOTMAIL
      retDFI.SetValueIfNotNull("DONOTMAIL", tObj)

      '       Omit from address validation
      '        OMITFROMVALIDATION
      tObj = OMITFROMVALIDATION
      retDFI.SetValueIfNotNull("OMITFROMVALIDATION", tObj)

      '       County
      '        COUNTYCODEID
      '        SEE DATA LISTS: ACTIVECOUNTIESFORCOUNTRY
      tObj = COUNTYCODEID
      retDFI.SetValueIfNotNull("COUNTYCODEID", tObj)

      '       Congressional district
      '        CONGRESSIONALDISTRICTCODEID
      tObj = CONGRESSIONALDISTRICTCODEID
      retDFI.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", tObj)

      '       State house district
      '        STATEHOUSEDISTRICTCODEID
      tObj = STATEHOUSEDISTRICTCODEID
      retDFI.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", tObj)

      '       State senate district
      '        STATESENATEDISTRICTCODEID
      tObj = STATESENATEDISTRICTCODEID
      retDFI.SetValueIfNotNull("STATESENATEDISTRICTCODEID", tObj)

      '       Local precinct
      '        LOCALPRECINCTCODEID
      tObj = LOCALPRECINCTCODEID
      retDFI.SetValueIfNotNull("LOCALPRECINCTCODEID", tObj)

      '       Info Source
      '        INFOSOURCECODEID
      tObj = INFOSOURCECODEID
      retDFI.SetValueIfNotNull("INFOSOURCECODEID", tObj)

      '       Local region
      '        REGIONCODEID
      tObj = REGIONCODEID
      retDFI.SetValueIfNotNull("REGIONCODEID", tObj)

      '       LAST VALIDATION ATTEMPTED:
      '        LASTVALIDATIONATTEMPTDATE
      tObj = LASTVALIDATIONATTEMPTDATE
      ' Written as a boxed DateTime rather than a string, matching the typed read in SetValues.
      retDFI.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", tObj)

      '       VALIDATION MESSAGE:
      '        VALIDATIONMESSAGE
      tObj = VALIDATIONMESSAGE
      retDFI.SetValueIfNotNull("VALIDATIONMESSAGE", tObj)

      '       CERTIFICATION DATA:
      '        CERTIFICATIONDATA
      tObj = CERTIFICATIONDATA
      ' Written as a boxed Integer or Nothing rather than as text; SetValues accepts this through
      ' its DirectCast branch.
      retDFI.SetValueIfNotNull("CERTIFICATIONDATA", tObj)

      '       Update contacts
      '        UPDATECONTACTS
      tObj = UPDATECONTACTS
      retDFI.SetValueIfNotNull("UPDATECONTACTS", tObj)

      '       Do not mail reason
      '        DONOTMAILREASONCODEID
      tObj = DONOTMAILREASONCODEID
      retDFI.SetValueIfNotNull("DONOTMAILREASONCODEID", tObj)

      '       Update matching household addresses
      '        UPDATEMATCHINGHOUSEHOLDADDRESSES
      tObj = UPDATEMATCHINGHOUSEHOLDADDRESSES
      retDFI.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDADDRESSES", tObj)
      ' The returned item is built fresh and not kept, so property changes made after this call
      ' show up only in the next ToDataFormItem result.
      Return retDFI
    End Function 'BuildDataFormItemForSave()

    '#####################################################################################################################
    'Public SetValuesFromDataFormItem() - For customers
    '#####################################################################################################################
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      ' The public entry point for loading, since SetValues itself is Friend. It adds no checks,
      ' so dataFormItem must not be Nothing.
      SetValues(dataFormItem)
    End Sub

    '=========================================================================================================
    '                                        CHILD CLASSES 
    '=========================================================================================================
    '!-----------------------------------------------------------------------------------------------------!
    ' Data List ZIPLOOKUPCOUNTRIES_DATALIST, type DYNAMIC
    ' Java property name: ZIPLOOKUPCOUNTRIES
    Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM
      '        Country
      '        COUNTRYID
      Public Property COUNTRYID As System.Nullable(Of System.Guid)

      '        Country
      '        COUNTRYNAME
      Public Property COUNTRYNAME As String


      '#####################################################################################################################
      'SetValues(dfi As DataFormItem) - For loading data
      '#####################################################################################################################
      Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' Loads one ZIPLOOKUPCOUNTRIES row the same way the parent loads scalar fields. A missing
        ' COUNTRYID or COUNTRYNAME leaves that property Nothing, so a row can carry a name without
        ' an ID, or the reverse.
        Dim tDFFV As DataFormFieldValue = Nothing
        Dim tObj As Object = Nothing
        Dim tStr As String = Nothing
        Dim tGuid As Guid = Nothing
        '       Country
        '        COUNTRYID
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tGuid) Then
          Me.COUNTRYID = tGuid
          tGuid = Nothing
        End If
        '       Country
        '        COUNTRYNAME
        tStr = Nothing
        If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", tStr) Then
          Me.COUNTRYNAME = tStr
          tStr = Nothing
        End If
      End Sub 'dfi As DataFormItem)      

      '#####################################################################################################################
      'BuildDataFormItemForSave() 
      '#####################################################################################################################
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' Turns the row back into its own DataFormItem under the same two field names that
        ' SetValues reads; an unset ID boxes to Nothing.
        Dim retDFI As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
        Dim tObj As Object = Nothing

        '       Country
        '        COUNTRYID
        tObj = COUNTRYID
        retDFI.SetValueIfNotNull("COUNTRYID", tObj)

        '       Country
        '        COUNTRYNAME
        tObj = COUNTRYNAME
        retDFI.SetValueIfNotNull("COUNTRYNAME", tObj)
        Return retDFI
      End Function 'BuildDataFormItemForSave()
    End Class 

    '!-----------------------------------------------------------------------------------------------------!
    ' Data List VALIDATIONCOUNTRIES_DATALIST, type DYNAMIC
    ' Java property name: VALIDATIONCOUNTRIES
    Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM
      '        Country
      '        COUNTRYID
      Public Property COUNTRYID As System.Nullable(Of System.Guid)

      '        Browsable
      '        BROWSABLE
      Public Property BROWSABLE As System.Nullable(Of Boolean)


      '#####################################################################################################################
      'SetValues(dfi As DataFormItem) - For loading data
      '#####################################################################################################################
      Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' BROWSABLE is cleared to False before the read. The Nullable property stays Nothing when
        ' the row has no BROWSABLE field, which differs from an explicit False.
        Dim tBool As Boolean
        Dim tDFFV As DataFormFieldValue = Nothing
        Dim tObj As Object = Nothing
        Dim tGuid As Guid = Nothing
        '       Country
        '        COUNTRYID
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tGuid) Then
          Me.COUNTRYID = tGuid
          tGuid = Nothing
        End If
        '       Browsable
        '        BROWSABLE
        tBool = False
        If dfi.TryGetValueForPropertyAssignment("BROWSABLE", tBool) Then
          Me.BROWSABLE = tBool
          tBool = Nothing
        End If
      End Sub 'dfi As DataFormItem)      

      '#####################################################################################################################
      'BuildDataFormItemForSave() 
      '#####################################################################################################################
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' Mirrors SetValues for one row: the ID and the flag are boxed, so an unset one reaches
        ' SetValueIfNotNull as Nothing.
        Dim retDFI As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
        Dim tObj As Object = Nothing

        '       Country
        '        COUNTRYID
        tObj = COUNTRYID
        retDFI.SetValueIfNotNull("COUNTRYID", tObj)

        '       Browsable
        '        BROWSABLE
        tObj = BROWSABLE
        retDFI.SetValueIfNotNull("BROWSABLE", tObj)
        Return retDFI
      End Function 'BuildDataFormItemForSave()
    End Class 

    '!-----------------------------------------------------------------------------------------------------!
    ' Data List MATCHINGHOUSEHOLDMEMBERS_DATALIST, type DYNAMIC
    ' Java property name: MATCHINGHOUSEHOLDMEMBERS
    Public NotInheritable Class MATCHINGHOUSEHOLDMEMBERS_DATAITEM
      '        (Constituent ID)
      '        CONSTITUENTID
      Public Property CONSTITUENTID As System.Nullable(Of System.Guid)

      '        (Name)
      '        NAME
      Public Property NAME As String

      '        (Relationship to primary)
      '        RELATIONSHIPTOPRIMARY
      Public Property RELATIONSHIPTOPRIMARY As String


      '#####################################################################################################################
      'SetValues(dfi As DataFormItem) - For loading data
      '#####################################################################################################################
      Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' Loads one matching household member row; each of the three fields is optional, and each
        ' is left Nothing on its own when absent.
        Dim tDFFV As DataFormFieldValue = Nothing
        Dim tObj As Object = Nothing
        Dim tStr As String = Nothing
        Dim tGuid As Guid = Nothing
        '       (Constituent ID)
        '        CONSTITUENTID
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", tGuid) Then
          Me.CONSTITUENTID = tGuid
          tGuid = Nothing
        End If
        '       (Name)
        '        NAME
        tStr = Nothing
        If dfi.TryGetValueForPropertyAssignment("NAME", tStr) Then
          Me.NAME = tStr
          tStr = Nothing
        End If
        '       (Relationship to primary)
        '        RELATIONSHIPTOPRIMARY
        tStr = Nothing
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTOPRIMARY", tStr) Then
          Me.RELATIONSHIPTOPRIMARY = tStr
          tStr = Nothing
        End If
      End Sub 'dfi As DataFormItem)      

      '#####################################################################################################################
      'BuildDataFormItemForSave()
      '#####################################################################################################################
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' Builds a row item with the same three field names that SetValues reads, so a row written
        ' here can be read back by SetValues.
        Dim retDFI As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
        Dim tObj As Object = Nothing

        '       (Constituent ID)
        '        CONSTITUENTID
        tObj = CONSTITUENTID
        retDFI.SetValueIfNotNull("CONSTITUENTID", tObj)

        '       (Name)
        '        NAME
        tObj = NAME
        retDFI.SetValueIfNotNull("NAME", tObj)

        '       (Relationship to primary)
        '        RELATIONSHIPTOPRIMARY
        tObj = RELATIONSHIPTOPRIMARY
        retDFI.SetValueIfNotNull("RELATIONSHIPTOPRIMARY", tObj)
        Return retDFI
      End Function 'BuildDataFormItemForSave()
    End Class 

    ''' <summary>
    ''' Named values for ORIGINCODE, which SetValues fills from an integer. Because the property is
    ''' not nullable, an instance whose item lacks ORIGINCODE holds 0, which is User.
    ''' </summary>
    Public Enum ORIGINCODEVALUES
  
        User = 0    
      
        Web_Forms = 1    
    End Enum
  End Class

End Namespace
