' Holds one edit form's field values as typed properties and converts them to and from a
' DataFormItem, the name-keyed value bag the web API loads and saves. Loading goes through
' SetValues, which is reached from the reply and DataFormItem constructors and from
' SetValuesFromDataFormItem. Saving goes through ToDataFormItem, which builds a fresh item from
' the current properties. Each field is keyed by a string equal to its property name, so a rename
' must change the key in both SetValues and BuildDataFormItemForSave or the value stops
' round-tripping. DataFormInstanceID ties the data to the spec id of
' ConstituentAddressUpdateBatchRowCommitEditForm2.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.XmlTypes.DataLists

Namespace EditForms.Address

  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentAddressUpdateBatchRowCommitEditForm2Data
    Inherits EditFormData

    ''' <summary>
    ''' Creates empty data with no record id; every property stays Nothing until the caller sets it
    ''' or it is loaded.
    ''' </summary>
    Public Sub New()
      MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' The record id is taken from the request, so request must not be Nothing. A missing reply or
    ''' reply item only leaves every property Nothing.
    ''' </summary>
    Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)

      MyBase.New(request.RecordID)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' A Nothing item is skipped, so all properties stay unset instead of SetValues failing on it.
    ''' </summary>
    Public Sub New(dfi As DataFormItem)
      If dfi IsNot Nothing Then
        SetValues(dfi)
      End If
    End Sub

    ''' <summary>
    ''' Hands the XML text to the base class's string overload of SetValuesFromDataFormItem.
    ''' </summary>
    Public Sub New(dataFormItemXml As String)
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property ADDRESSTYPECODEID As System.Nullable(Of Guid)

    Public Property COUNTRYID As System.Nullable(Of Guid)

    Public Property ADDRESSBLOCK As String

    Public Property CITY As String

    Public Property STATEID As System.Nullable(Of Guid)

    Public Property POSTCODE As String

    Public Property ISPRIMARY As System.Nullable(Of Boolean)

    Public Property DONOTMAIL As System.Nullable(Of Boolean)

    Public Property UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of Boolean)

    Public Property VALIDATEONLY As System.Nullable(Of Boolean)

    Public Property CART As String

    Public Property DPC As String

    Public Property LOT As String

    Public Property COUNTYCODEID As System.Nullable(Of Guid)

    Public Property OMITFROMVALIDATION As System.Nullable(Of Boolean)

    Public Property CONGRESSIONALDISTRICTCODEID As System.Nullable(Of Guid)

    Public Property STATEHOUSEDISTRICTCODEID As System.Nullable(Of Guid)

    Public Property STATESENATEDISTRICTCODEID As System.Nullable(Of Guid)

    Public Property LOCALPRECINCTCODEID As System.Nullable(Of Guid)

    Public Property INFOSOURCECODEID As System.Nullable(Of Guid)

    Public Property REGIONCODEID As System.Nullable(Of Guid)

    Public Property LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)

    Public Property VALIDATIONMESSAGE As String

    Public Property CERTIFICATIONDATA As System.Nullable(Of Integer)

    Public Property STARTDATE As MonthDay

    Public Property ENDDATE As MonthDay

    Public Property DONOTMAILREASONCODEID As System.Nullable(Of Guid)

    Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As System.Nullable(Of Boolean)

    Public Property HASMATCHINGADDRESSES As System.Nullable(Of Boolean)



    ''' <summary>
    ''' Returns the shared spec id of ConstituentAddressUpdateBatchRowCommitEditForm2 rather than a
    ''' per-instance value, so every instance reports the same form.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
      Get
        Return ConstituentAddressUpdateBatchRowCommitEditForm2.SpecId
      End Get
    End Property


    ''' <summary>
    ''' A new item is built on each call, so later edits to the returned item do not flow back into
    ''' these properties.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Copies each field from dfi into its property only when the item yields a value for that key.
    ''' An absent or unreadable field leaves the property as it was, so calling this on an already
    ''' filled object merges values rather than resetting them. The Guid and Boolean temporaries are
    ''' non-nullable, so a successful read of those fields always stores a value and never Nothing.
    ''' </summary>
    Friend Sub SetValues(dfi As DataFormItem)
      Dim tempObject As Object = Nothing
      ' In VB, Boolean = Nothing is False; it is only a scratch value and is reset before each
      ' boolean read.
      Dim tempValue As Boolean = Nothing
      Dim dateTempValue As System.Nullable(Of Date)
      Dim tempDataFormFieldValue As DataFormFieldValue = Nothing
      Dim tempGuid As Guid = Guid.Empty
      Dim tempString As String = Nothing


      If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", tempGuid) Then
        ADDRESSTYPECODEID = tempGuid
      End If


      ' Each temporary is reset before the next key, so a value left from the previous field
      ' cannot reach this property if the read does not write it.
      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tempGuid) Then
        COUNTRYID = tempGuid
      End If


      tempString = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", tempString) Then
        ADDRESSBLOCK = tempString
      End If


      tempString = Nothing
      If dfi.TryGetValueForPropertyAssignment("CITY", tempString) Then
        CITY = tempString
      End If


      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("STATEID", tempGuid) Then
        STATEID = tempGuid
      End If


      tempString = Nothing
      If dfi.TryGetValueForPropertyAssignment("POSTCODE", tempString) Then
        POSTCODE = tempString
      End If


      tempValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", tempValue) Then
        ISPRIMARY = tempValue
      End If


      tempValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", tempValue) Then
        DONOTMAIL = tempValue
      End If


      tempValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", tempValue) Then
        UPDATEMATCHINGSPOUSEADDRESSES = tempValue
      End If


      tempValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VALIDATEONLY", tempValue) Then
        VALIDATEONLY = tempValue
      End If


      tempString = Nothing
      If dfi.TryGetValueForPropertyAssignment("CART", tempString) Then
        CART = tempString
      End If


      tempString = Nothing
      If dfi.TryGetValueForPropertyAssignment("DPC", tempString) Then
        DPC = tempString
      End If


      tempString = Nothing
      If dfi.TryGetValueForPropertyAssignment("LOT", tempString) Then
        LOT = tempString
      End If


      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", tempGuid) Then
        COUNTYCODEID = tempGuid
      End If


      tempValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", tempValue) Then
        OMITFROMVALIDATION = tempValue
      End If


      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", tempGuid) Then
        CONGRESSIONALDISTRICTCODEID = tempGuid
      End If


      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", tempGuid) Then
        STATEHOUSEDISTRICTCODEID = tempGuid
      End If


      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", tempGuid) Then
        STATESENATEDISTRICTCODEID = tempGuid
      End If


      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", tempGuid) Then
        LOCALPRECINCTCODEID = tempGuid
      End If


      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", tempGuid) Then
        INFOSOURCECODEID = tempGuid
      End If


      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", tempGuid) Then
        REGIONCODEID = tempGuid
      End If


      ' dateTempValue is nullable and used for this one key only, so it needs no reset.
      If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dateTempValue) Then
        LASTVALIDATIONATTEMPTDATE = dateTempValue
      End If


      tempString = Nothing
      If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", tempString) Then
        VALIDATIONMESSAGE = tempString
      End If
      ' These three fields are read through TryGetValue instead of the typed helper, so the raw
      ' value is checked by hand. A missing entry, Nothing or DBNull leaves the property
      ' unchanged. A String is parsed with DataListUtility. Any other value is cast directly,
      ' which throws if it does not convert to the property's type.
      tempObject = Nothing
      tempDataFormFieldValue = Nothing
      If dfi.TryGetValue("CERTIFICATIONDATA", tempDataFormFieldValue) Then

        If tempDataFormFieldValue IsNot Nothing Then
          tempObject = tempDataFormFieldValue.Value

          If tempObject IsNot Nothing AndAlso (tempObject IsNot DBNull.Value) Then
            If TypeOf tempObject Is String Then
              CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(tempObject, String))
            Else
              CERTIFICATIONDATA = CType(tempObject, System.Nullable(Of Integer))
            End If
          End If
        End If
      End If
      tempObject = Nothing
      tempDataFormFieldValue = Nothing
      ' STARTDATE and ENDDATE accept either a MonthDay or its string form, matching the storage
      ' string that BuildDataFormItemForSave writes for them.
      If dfi.TryGetValue("STARTDATE", tempDataFormFieldValue) Then

        If tempDataFormFieldValue IsNot Nothing Then
          tempObject = tempDataFormFieldValue.Value

          If tempObject IsNot Nothing AndAlso (tempObject IsNot DBNull.Value) Then
            If TypeOf tempObject Is String Then
              STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(tempObject, String))
            Else
              STARTDATE = CType(tempObject, MonthDay)
            End If
          End If
        End If
      End If
      tempObject = Nothing
      tempDataFormFieldValue = Nothing
      If dfi.TryGetValue("ENDDATE", tempDataFormFieldValue) Then

        If tempDataFormFieldValue IsNot Nothing Then
          tempObject = tempDataFormFieldValue.Value

          If tempObject IsNot Nothing AndAlso (tempObject IsNot DBNull.Value) Then
            If TypeOf tempObject Is String Then
              ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(tempObject, String))
            Else
              ENDDATE = CType(tempObject, MonthDay)
            End If
          End If
        End If
      End If

      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", tempGuid) Then
        DONOTMAILREASONCODEID = tempGuid
      End If


      tempValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDADDRESSES", tempValue) Then
        UPDATEMATCHINGHOUSEHOLDADDRESSES = tempValue
      End If


      tempValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("HASMATCHINGADDRESSES", tempValue) Then
        HASMATCHINGADDRESSES = tempValue
      End If


    End Sub

    ''' <summary>
    ''' Boxes each property into fieldValue and passes it with its key to SetValueIfNotNull. Boxing
    ''' a Nullable with no value gives Nothing, so an unset ADDRESSTYPECODEID, for example, arrives
    ''' as Nothing rather than as a Guid. HASMATCHINGADDRESSES is read by SetValues but not written
    ''' here, so it is not part of the saved item.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()


      Dim fieldValue As Object = Nothing
      fieldValue = ADDRESSTYPECODEID
      dfi.SetValueIfNotNull("ADDRESSTYPECODEID", fieldValue)


      fieldValue = Nothing
      fieldValue = COUNTRYID
      dfi.SetValueIfNotNull("COUNTRYID", fieldValue)


      fieldValue = Nothing
      fieldValue = ADDRESSBLOCK
      dfi.SetValueIfNotNull("ADDRESSBLOCK", fieldValue)


      fieldValue = Nothing
      fieldValue = CITY
      dfi.SetValueIfNotNull("CITY", fieldValue)


      fieldValue = Nothing
      fieldValue = STATEID
      dfi.SetValueIfNotNull("STATEID", fieldValue)


      fieldValue = Nothing
      fieldValue = POSTCODE
      dfi.SetValueIfNotNull("POSTCODE", fieldValue)


      fieldValue = Nothing
      fieldValue = ISPRIMARY
      dfi.SetValueIfNotNull("ISPRIMARY", fieldValue)


      fieldValue = Nothing
      fieldValue = DONOTMAIL
      dfi.SetValueIfNotNull("DONOTMAIL", fieldValue)


      fieldValue = Nothing
      fieldValue = UPDATEMATCHINGSPOUSEADDRESSES
      dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", fieldValue)


      fieldValue = Nothing
      fieldValue = VALIDATEONLY
      dfi.SetValueIfNotNull("VALIDATEONLY", fieldValue)


      fieldValue = Nothing
      fieldValue = CART
      dfi.SetValueIfNotNull("CART", fieldValue)


      fieldValue = Nothing
      fieldValue = DPC
      dfi.SetValueIfNotNull("DPC", fieldValue)


      fieldValue = Nothing
      fieldValue = LOT
      dfi.SetValueIfNotNull("LOT", fieldValue)


      fieldValue = Nothing
      fieldValue = COUNTYCODEID
      dfi.SetValueIfNotNull("COUNTYCODEID", fieldValue)


      fieldValue = Nothing
      fieldValue = OMITFROMVALIDATION
      dfi.SetValueIfNotNull("OMITFROMVALIDATION", fieldValue)


      fieldValue = Nothing
      fieldValue = CONGRESSIONALDISTRICTCODEID
      dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", fieldValue)


      fieldValue = Nothing
      fieldValue = STATEHOUSEDISTRICTCODEID
      dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", fieldValue)


      fieldValue = Nothing
      fieldValue = STATESENATEDISTRICTCODEID
      dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", fieldValue)


      fieldValue = Nothing
      fieldValue = LOCALPRECINCTCODEID
      dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", fieldValue)


      fieldValue = Nothing
      fieldValue = INFOSOURCECODEID
      dfi.SetValueIfNotNull("INFOSOURCECODEID", fieldValue)


      fieldValue = Nothing
      fieldValue = REGIONCODEID
      dfi.SetValueIfNotNull("REGIONCODEID", fieldValue)


      fieldValue = Nothing
      fieldValue = LASTVALIDATIONATTEMPTDATE
      dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", fieldValue)


      fieldValue = Nothing
      fieldValue = VALIDATIONMESSAGE
      dfi.SetValueIfNotNull("VALIDATIONMESSAGE", fieldValue)


      fieldValue = Nothing
      fieldValue = CERTIFICATIONDATA
      dfi.SetValueIfNotNull("CERTIFICATIONDATA", fieldValue)


      fieldValue = Nothing
      ' MonthDay values are sent as their storage string, which SetValues turns back into a
      ' MonthDay with DataListStringValueToMonthDay.
      fieldValue = STARTDATE.ToStorageString()
      dfi.SetValueIfNotNull("STARTDATE", fieldValue)


      fieldValue = Nothing
      fieldValue = ENDDATE.ToStorageString()
      dfi.SetValueIfNotNull("ENDDATE", fieldValue)


      fieldValue = Nothing
      fieldValue = DONOTMAILREASONCODEID
      dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", fieldValue)


      fieldValue = Nothing
      fieldValue = UPDATEMATCHINGHOUSEHOLDADDRESSES
      dfi.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDADDRESSES", fieldValue)


      Return dfi
    End Function

    ''' <summary>
    ''' Sends loads started through the base class to SetValues, so they follow the same per-field
    ''' rules as the constructors.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
      SetValues(dataFormItem)
    End Sub

  End Class
End Namespace
