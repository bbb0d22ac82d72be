' Typed loaders and data holders for constituent view forms. A form class pairs a fixed spec GUID
' with shared methods that build a DataFormLoadRequest and fetch a typed result through
' DataFormServices.GetFormData. The ...Data classes derive from ViewFormData and copy named fields
' out of a DataFormItem into nullable properties. Control runs from LoadData(provider, recordId),
' which validates the id and fills the request, to the request overload, which returns the typed
' result. In each data class, both the reply constructor and the SetValuesFromDataFormItem
' override funnel into SetValues. The summary data adds a nested row type for its recent revenue
' collection, and that row can also rebuild a DataFormItem from itself.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Constituent

#Region "Constituent/IndividualSpouseHousehold_Form"

''' <summary>
''' Holds the spouse and household fields of one individual's form; every property stays Nothing
''' until SetValues finds its key in a DataFormItem.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualSpouseHouseholdViewFormData
  Inherits ViewFormData

#Region " Fields "

  Private _CONSTITUENTFIRSTNAME As String

  ''' <summary>
  ''' Nullable so that Nothing can mean no value was read for HASSPOUSE, as distinct from a read
  ''' False.
  ''' </summary>
  Private _HASSPOUSE As Boolean?

  Private _SPOUSEID As Guid?

  Private _SPOUSENAME As String

  Private _INHOUSEHOLD As Boolean?

  Private _HOUSEHOLDID As Guid?

  Private _HOUSEHOLDNAME As String

#End Region

#Region " Properties "

  Public Property CONSTITUENTFIRSTNAME() As String
    Get
      Return _CONSTITUENTFIRSTNAME
    End Get
    Set(ByVal value As String)
      _CONSTITUENTFIRSTNAME = value
    End Set
  End Property

  Public Property HASSPOUSE() As Boolean?
    Get
      Return _HASSPOUSE
    End Get
    Set(ByVal value As Boolean?)
      _HASSPOUSE = value
    End Set
  End Property

  Public Property SPOUSEID() As Guid?
    Get
      Return _SPOUSEID
    End Get
    Set(ByVal value As Guid?)
      _SPOUSEID = value
    End Set
  End Property

  Public Property SPOUSENAME() As String
    Get
      Return _SPOUSENAME
    End Get
    Set(ByVal value As String)
      _SPOUSENAME = value
    End Set
  End Property

  Public Property INHOUSEHOLD() As Boolean?
    Get
      Return _INHOUSEHOLD
    End Get
    Set(ByVal value As Boolean?)
      _INHOUSEHOLD = value
    End Set
  End Property

  Public Property HOUSEHOLDID() As Guid?
    Get
      Return _HOUSEHOLDID
    End Get
    Set(ByVal value As Guid?)
      _HOUSEHOLDID = value
    End Set
  End Property

  Public Property HOUSEHOLDNAME() As String
    Get
      Return _HOUSEHOLDNAME
    End Get
    Set(ByVal value As String)
      _HOUSEHOLDNAME = value
    End Set
  End Property

#End Region

  ''' <summary>
  ''' Leaves every property Nothing; callers fill them by hand or through SetValuesFromDataFormItem.
  ''' </summary>
  Public Sub New()
  End Sub

  ''' <summary>
  ''' A Nothing reply, or a reply without a DataFormItem, gives an instance with all properties
  ''' Nothing instead of an exception.
  ''' </summary>
  Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
    If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
      SetValues(reply.DataFormItem)
    End If
  End Sub

  ''' <summary>
  ''' The String overload of SetValuesFromDataFormItem is inherited from ViewFormData; this class
  ''' overrides only the DataFormItem overload.
  ''' </summary>
  Public Sub New(ByVal dataFormItemXml As String)
    MyBase.New()
    Me.SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

  ''' <summary>
  ''' Ties this data class to the spec id of IndividualSpouseHouseholdViewForm, so the data and the
  ''' form agree on which form this is.
  ''' </summary>
  Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
    Get
      Return IndividualSpouseHouseholdViewForm.SpecId
    End Get
  End Property

#Region " Data Item factory "
  ''' <summary>
  ''' Reads each key with TryGetValueForPropertyAssignment and assigns the property only when that
  ''' call returns True, so keys absent from dfi leave the current value untouched. dfi must not be
  ''' Nothing; the reply constructor checks this before calling.
  ''' </summary>
  Friend Sub SetValues(ByVal dfi As DataFormItem)

    ' Setup
    Dim tempValue As Object = Nothing
    Dim formField As DataFormFieldValue = Nothing

    Dim tempBooleanValue As Boolean
    Dim tempStringValue As String = Nothing
    Dim tempGuidValue As Guid
    Dim tempNullableDateTimeValue As DateTime?
    tempStringValue = Nothing

    If dfi.TryGetValueForPropertyAssignment("CONSTITUENTFIRSTNAME", tempStringValue) Then
      Me.CONSTITUENTFIRSTNAME = tempStringValue
    End If
    ' Each temporary is reset to its type's default before the next lookup, so no field starts
    ' from the value read for the previous one.
    tempBooleanValue = False

    ' The temporary is a plain Boolean, so after a successful read HASSPOUSE is True or False; it
    ' stays Nothing only when the lookup returns False.
    If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", tempBooleanValue) Then
      Me.HASSPOUSE = tempBooleanValue
    End If
    tempGuidValue = Guid.Empty

    ' After a successful read SPOUSEID holds whatever Guid was produced, Guid.Empty included;
    ' Nothing means only that the lookup returned False.
    If dfi.TryGetValueForPropertyAssignment("SPOUSEID", tempGuidValue) Then
      Me.SPOUSEID = tempGuidValue
    End If
    tempStringValue = Nothing

    If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", tempStringValue) Then
      Me.SPOUSENAME = tempStringValue
    End If
    tempBooleanValue = False

    If dfi.TryGetValueForPropertyAssignment("INHOUSEHOLD", tempBooleanValue) Then
      Me.INHOUSEHOLD = tempBooleanValue
    End If
    tempGuidValue = Guid.Empty

    If dfi.TryGetValueForPropertyAssignment("HOUSEHOLDID", tempGuidValue) Then
      Me.HOUSEHOLDID = tempGuidValue
    End If
    tempStringValue = Nothing

    If dfi.TryGetValueForPropertyAssignment("HOUSEHOLDNAME", tempStringValue) Then
      Me.HOUSEHOLDNAME = tempStringValue
    End If

  End Sub
#End Region

#Region " SetValuesFromDataFormItem "
  ''' <summary>
  ''' Routes the base-class entry point into SetValues, so construction from a reply and later
  ''' reloads share one field mapping.
  ''' </summary>
  Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    Me.SetValues(dataFormItem)
  End Sub
#End Region

End Class

#End Region

#Region "Constituent/IndividualSummary_Form"

''' <summary>
''' The private constructor and purely Shared members mean this class is never instantiated; it only
''' bundles the individual summary spec id with request helpers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualSummaryViewForm

  Private Sub New()
  End Sub

  Public Shared ReadOnly Property SpecId As Guid
    Get
      Return _specId
    End Get
  End Property
  ''' <summary>
  ''' The one spec id used both by CreateRequest and by
  ''' IndividualSummaryViewFormData.DataFormInstanceID.
  ''' </summary>
  Private Shared ReadOnly _specId As New Guid("{2e231584-6f52-43f9-9b25-183295d539e9}")

  ''' <summary>
  ''' Returns a load request for this spec only; the caller still has to set RecordID before
  ''' loading, as LoadData(provider, recordId) does.
  ''' </summary>
  Public Shared Function CreateRequest( _
         ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest

    Return DataFormServices.CreateDataFormLoadRequest( _
      provider, _specId)
  End Function

  ''' <summary>
  ''' Validates the id before any request is built, so a bad id fails before the provider is used;
  ''' it then fills RecordID and delegates to the request overload.
  ''' </summary>
  Public Shared Function LoadData( _
      ByVal provider As DorveTecWebServiceProvider, _
      ByVal recordId As String) As IndividualSummaryViewFormData

    DataFormServices.ValidateRecordId(recordId)

    Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
    request.RecordID = recordId

    Return LoadData(provider, request)


  End Function

  ''' <summary>
  ''' Entry point for callers that already hold a prepared request; the generic argument tells
  ''' GetFormData which data class to build from the reply.
  ''' </summary>
  Public Shared Function LoadData( _
      ByVal provider As DorveTecWebServiceProvider, _
      ByVal request As ServiceProxy.DataFormLoadRequest) As IndividualSummaryViewFormData

    Return DataFormServices.GetFormData(Of IndividualSummaryViewFormData)(provider, request)

  End Function

End Class

''' <summary>
''' Holds revenue totals, role flags and recent revenue rows for one individual; values arrive only
''' through SetValues.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualSummaryViewFormData
  Inherits ViewFormData

#Region " Fields "

  Private _HOUSEHOLDID As Guid?

  Private _TOTALGIVING As Decimal?

  Private _TOTALHOUSEHOLDANDMEMBERGIVING As Decimal?

  Private _MEMBERSHIPREVENUE As Decimal?

  Private _EVENTREVENUE As Decimal?

  Private _ISREGISTRANT As Boolean?

  Private _ISVOLUNTEER As Boolean?

  ''' <summary>
  ''' A public array field rather than a property. It stays Nothing when no CONSTITUENTREVENUERECENT
  ''' collection is read; otherwise it has one element per returned item.
  ''' </summary>
  Public CONSTITUENTREVENUERECENT() As CONSTITUENTREVENUERECENT_DATAITEM

  Private _REVENUEID As Guid?

  Private _TICKETREVENUE As Decimal?

  Private _FACILITYREVENUE As Decimal?

  Private _MERCHANDISEREVENUE As Decimal?

  Private _CURRENCYID As Guid?

#End Region

#Region " Properties "

  Public Property HOUSEHOLDID() As Guid?
    Get
      Return _HOUSEHOLDID
    End Get
    Set(ByVal value As Guid?)
      _HOUSEHOLDID = value
    End Set
  End Property

  Public Property TOTALGIVING() As Decimal?
    Get
      Return _TOTALGIVING
    End Get
    Set(ByVal value As Decimal?)
      _TOTALGIVING = value
    End Set
  End Property

  Public Property TOTALHOUSEHOLDANDMEMBERGIVING() As Decimal?
    Get
      Return _TOTALHOUSEHOLDANDMEMBERGIVING
    End Get
    Set(ByVal value As Decimal?)
      _TOTALHOUSEHOLDANDMEMBERGIVING = value
    End Set
  End Property

  Public Property MEMBERSHIPREVENUE() As Decimal?
    Get
      Return _MEMBERSHIPREVENUE
    End Get
    Set(ByVal value As Decimal?)
      _MEMBERSHIPREVENUE = value
    End Set
  End Property

  Public Property EVENTREVENUE() As Decimal?
    Get
      Return _EVENTREVENUE
    End Get
    Set(ByVal value As Decimal?)
      _EVENTREVENUE = value
    End Set
  End Property

  Public Property ISREGISTRANT() As Boolean?
    Get
      Return _ISREGISTRANT
    End Get
    Set(ByVal value As Boolean?)
      _ISREGISTRANT = value
    End Set
  End Property

  Public Property ISVOLUNTEER() As Boolean?
    Get
      Return _ISVOLUNTEER
    End Get
    Set(ByVal value As Boolean?)
      _ISVOLUNTEER = value
    End Set
  End Property

  Public Property REVENUEID() As Guid?
    Get
      Return _REVENUEID
    End Get
    Set(ByVal value As Guid?)
      _REVENUEID = value
    End Set
  End Property

  Public Property TICKETREVENUE() As Decimal?
    Get
      Return _TICKETREVENUE
    End Get
    Set(ByVal value As Decimal?)
      _TICKETREVENUE = value
    End Set
  End Property

  Public Property FACILITYREVENUE() As Decimal?
    Get
      Return _FACILITYREVENUE
    End Get
    Set(ByVal value As Decimal?)
      _FACILITYREVENUE = value
    End Set
  End Property

  Public Property MERCHANDISEREVENUE() As Decimal?
    Get
      Return _MERCHANDISEREVENUE
    End Get
    Set(ByVal value As Decimal?)
      _MERCHANDISEREVENUE = value
    End Set
  End Property

  Public Property CURRENCYID() As Guid?
    Get
      Return _CURRENCYID
    End Get
    Set(ByVal value As Guid?)
      _CURRENCYID = value
    End Set
  End Property

  ''' <summary>
  ''' One recent revenue row; it fills itself from a child DataFormItem and can rebuild one for
  ''' saving.
  ''' </summary>
  Public NotInheritable Class CONSTITUENTREVENUERECENT_DATAITEM

#Region " Fields "

    Private _ID As Guid?

    Private _DATE As DateTime?

    Private _TYPE As String

    Private _AMOUNT As Decimal?

    Private _CURRENCYID As Guid?

    Private _GIVENANONYMOUSLY As Boolean?

#End Region

#Region " Properties "

    Public Property ID() As Guid?
      Get
        Return _ID
      End Get
      Set(ByVal value As Guid?)
        _ID = value
      End Set
    End Property

    ''' <summary>
    ''' The brackets are needed because Date is a VB keyword; the key read and written is still
    ''' "DATE".
    ''' </summary>
    Public Property [DATE]() As DateTime?
      Get
        Return _DATE
      End Get
      Set(ByVal value As DateTime?)
        _DATE = value
      End Set
    End Property

    Public Property TYPE() As String
      Get
        Return _TYPE
      End Get
      Set(ByVal value As String)
        _TYPE = value
      End Set
    End Property

    Public Property AMOUNT() As Decimal?
      Get
        Return _AMOUNT
      End Get
      Set(ByVal value As Decimal?)
        _AMOUNT = value
      End Set
    End Property

    Public Property CURRENCYID() As Guid?
      Get
        Return _CURRENCYID
      End Get
      Set(ByVal value As Guid?)
        _CURRENCYID = value
      End Set
    End Property

    Public Property GIVENANONYMOUSLY() As Boolean?
      Get
        Return _GIVENANONYMOUSLY
      End Get
      Set(ByVal value As Boolean?)
        _GIVENANONYMOUSLY = value
      End Set
    End Property

#End Region

    Friend Sub SetValues(ByVal dfi As DataFormItem)

      ' Setup
      Dim tempValue As Object = Nothing
      Dim formField As DataFormFieldValue = Nothing

      Dim tempBooleanValue As Boolean
      Dim tempStringValue As String = Nothing
      Dim tempGuidValue As Guid
      Dim tempNullableDateTimeValue As DateTime?
      tempGuidValue = Guid.Empty

      If dfi.TryGetValueForPropertyAssignment("ID", tempGuidValue) Then
        Me.ID = tempGuidValue
      End If
      ' Unlike the other temporaries, this one is nullable, so whatever the lookup yields, Nothing
      ' included, is copied into DATE as is.
      tempNullableDateTimeValue = CType(Nothing, DateTime?)

      If dfi.TryGetValueForPropertyAssignment("DATE", tempNullableDateTimeValue) Then
        Me.[DATE] = tempNullableDateTimeValue
      End If
      tempStringValue = Nothing

      If dfi.TryGetValueForPropertyAssignment("TYPE", tempStringValue) Then
        Me.TYPE = tempStringValue
      End If
      tempValue = Nothing
      formField = Nothing

      ' AMOUNT is read as a raw value so that it can arrive as text or as a number. Nothing or
      ' DBNull leaves AMOUNT unchanged. A String goes through DataListStringValueToDec, and any
      ' other value is converted by CType, so a boxed Decimal 25.00 becomes 25.00.
      If dfi.TryGetValue("AMOUNT", formField) Then
        If formField IsNot Nothing Then
          tempValue = formField.Value

          If (tempValue IsNot Nothing AndAlso tempValue IsNot DBNull.Value) Then
            If TypeOf tempValue Is String Then
              Me.AMOUNT = DataListUtility.DataListStringValueToDec(CStr(tempValue))
            Else
              Me.AMOUNT = CType(tempValue, Decimal?)
            End If
          End If

        End If
      End If

      tempGuidValue = Guid.Empty

      If dfi.TryGetValueForPropertyAssignment("CURRENCYID", tempGuidValue) Then
        Me.CURRENCYID = tempGuidValue
      End If
      tempBooleanValue = False

      If dfi.TryGetValueForPropertyAssignment("GIVENANONYMOUSLY", tempBooleanValue) Then
        Me.GIVENANONYMOUSLY = tempBooleanValue
      End If

    End Sub

    ''' <summary>
    ''' Mirrors SetValues by writing each property under the key it was read from. A Nullable with
    ''' no value boxes to Nothing, so an unset property passes Nothing to SetValueIfNotNull.
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As DataFormItem

      Dim dfi As New DataFormItem()

      ' Setup
      Dim tempValue As Object = Nothing
      tempValue = Me.ID
      dfi.SetValueIfNotNull("ID", tempValue)
      tempValue = Me.[DATE]
      dfi.SetValueIfNotNull("DATE", tempValue)
      tempValue = Me.TYPE
      dfi.SetValueIfNotNull("TYPE", tempValue)
      tempValue = Me.AMOUNT
      dfi.SetValueIfNotNull("AMOUNT", tempValue)
      tempValue = Me.CURRENCYID
      dfi.SetValueIfNotNull("CURRENCYID", tempValue)
      tempValue = Me.GIVENANONYMOUSLY
      dfi.SetValueIfNotNull("GIVENANONYMOUSLY", tempValue)

      Return dfi
    End Function

  End Class

#End Region

  Public Sub New()
  End Sub

  ''' <summary>
  ''' The same guard as the spouse/household data: a missing reply or DataFormItem leaves every
  ''' total, flag and row array Nothing.
  ''' </summary>
  Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
    If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
      SetValues(reply.DataFormItem)
    End If
  End Sub

  ''' <summary>
  ''' Uses the String overload inherited from ViewFormData.
  ''' </summary>
  Public Sub New(ByVal dataFormItemXml As String)
    MyBase.New()
    Me.SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

  ''' <summary>
  ''' Returns IndividualSummaryViewForm.SpecId, the same id CreateRequest puts in the request, so
  ''' the loaded data and its form match.
  ''' </summary>
  Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
    Get
      Return IndividualSummaryViewForm.SpecId
    End Get
  End Property

#Region " Data Item factory "
  ''' <summary>
  ''' Decimal totals take the raw-value path with a string-or-cast branch, while Guid and Boolean
  ''' fields use TryGetValueForPropertyAssignment. In every case a missing key leaves the property
  ''' as it was.
  ''' </summary>
  Friend Sub SetValues(ByVal dfi As DataFormItem)

    ' Setup
    Dim tempValue As Object = Nothing
    Dim formField As DataFormFieldValue = Nothing
    Dim tempGuidValue As Guid = Guid.Empty

    If dfi.TryGetValueForPropertyAssignment("HOUSEHOLDID", tempGuidValue) Then
      Me.HOUSEHOLDID = tempGuidValue
    End If
    tempValue = Nothing
    formField = Nothing

    ' Suppose TOTALGIVING arrives as a String: it is parsed by DataListStringValueToDec. A boxed
    ' Decimal is cast directly. A Nothing or DBNull value leaves TOTALGIVING Nothing on a fresh
    ' instance.
    If dfi.TryGetValue("TOTALGIVING", formField) Then
      If formField IsNot Nothing Then
        tempValue = formField.Value

        If (tempValue IsNot Nothing AndAlso tempValue IsNot DBNull.Value) Then
          If TypeOf tempValue Is String Then
            Me.TOTALGIVING = DataListUtility.DataListStringValueToDec(CStr(tempValue))
          Else
            Me.TOTALGIVING = CType(tempValue, Decimal?)
          End If
        End If

      End If
    End If

    tempValue = Nothing
    formField = Nothing

    If dfi.TryGetValue("TOTALHOUSEHOLDANDMEMBERGIVING", formField) Then
      If formField IsNot Nothing Then
        tempValue = formField.Value

        If (tempValue IsNot Nothing AndAlso tempValue IsNot DBNull.Value) Then
          If TypeOf tempValue Is String Then
            Me.TOTALHOUSEHOLDANDMEMBERGIVING = DataListUtility.DataListStringValueToDec(CStr(tempValue))
          Else
            Me.TOTALHOUSEHOLDANDMEMBERGIVING = CType(tempValue, Decimal?)
          End If
        End If

      End If
    End If

    tempValue = Nothing
    formField = Nothing

    If dfi.TryGetValue("MEMBERSHIPREVENUE", formField) Then
      If formField IsNot Nothing Then
        tempValue = formField.Value

        If (tempValue IsNot Nothing AndAlso tempValue IsNot DBNull.Value) Then
          If TypeOf tempValue Is String Then
            Me.MEMBERSHIPREVENUE = DataListUtility.DataListStringValueToDec(CStr(tempValue))
          Else
            Me.MEMBERSHIPREVENUE = CType(tempValue, Decimal?)
          End If
        End If

      End If
    End If

    tempValue = Nothing
    formField = Nothing

    If dfi.TryGetValue("EVENTREVENUE", formField) Then
      If formField IsNot Nothing Then
        tempValue = formField.Value

        If (tempValue IsNot Nothing AndAlso tempValue IsNot DBNull.Value) Then
          If TypeOf tempValue Is String Then
            Me.EVENTREVENUE = DataListUtility.DataListStringValueToDec(CStr(tempValue))
          Else
            Me.EVENTREVENUE = CType(tempValue, Decimal?)
          End If
        End If

      End If
    End If

    Dim tempBooleanValue As Boolean
    tempBooleanValue = False

    ' ISREGISTRANT and ISVOLUNTEER end as True or False only when their lookup succeeds; otherwise
    ' they keep their earlier value.
    If dfi.TryGetValueForPropertyAssignment("ISREGISTRANT", tempBooleanValue) Then
      Me.ISREGISTRANT = tempBooleanValue
    End If
    tempBooleanValue = False

    If dfi.TryGetValueForPropertyAssignment("ISVOLUNTEER", tempBooleanValue) Then
      Me.ISVOLUNTEER = tempBooleanValue
    End If
    tempValue = Nothing
    formField = Nothing
    Dim list As System.Collections.Generic.List(Of CONSTITUENTREVENUERECENT_DATAITEM)
    Dim tempDataFormItem As DataFormItem
    Dim tempNewDataFormItem As CONSTITUENTREVENUERECENT_DATAITEM

    If dfi.TryGetValue("CONSTITUENTREVENUERECENT", formField) Then
      If formField IsNot Nothing Then
        tempValue = formField.Value

        If (tempValue IsNot Nothing AndAlso tempValue IsNot DBNull.Value) Then
          ' tempValue is typed Object, so Items is reached by late binding; this needs Option
          ' Strict to be off and fails at run time if the value has no Items member.
          tempValue = tempValue.Items

          If tempValue IsNot Nothing Then
            ' A new list is built on each read, so calling SetValues again replaces the array
            ' instead of appending to it. For example, three child items give a three-element
            ' array in the same order, and an empty Items gives a zero-length array, not Nothing.
            list = New System.Collections.Generic.List(Of CONSTITUENTREVENUERECENT_DATAITEM)
            ' Each element is converted to DataFormItem by the For Each, and each row fills itself
            ' through its own SetValues, so rows keep their own CURRENCYID and flags.
            For Each tempDataFormItem In CType(tempValue, System.Collections.IEnumerable)
              tempNewDataFormItem = New CONSTITUENTREVENUERECENT_DATAITEM()
              tempNewDataFormItem.SetValues(tempDataFormItem)
              list.Add(tempNewDataFormItem)
            Next
            tempValue = list.ToArray()
            Me.CONSTITUENTREVENUERECENT = CType(tempValue, CONSTITUENTREVENUERECENT_DATAITEM())
          End If

        End If
      End If
    End If

    ' tempGuidValue is reused from HOUSEHOLDID, so it is reset here before the REVENUEID lookup.
    tempGuidValue = Guid.Empty

    If dfi.TryGetValueForPropertyAssignment("REVENUEID", tempGuidValue) Then
      Me.REVENUEID = tempGuidValue
    End If
    tempValue = Nothing
    formField = Nothing

    If dfi.TryGetValue("TICKETREVENUE", formField) Then
      If formField IsNot Nothing Then
        tempValue = formField.Value

        If (tempValue IsNot Nothing AndAlso tempValue IsNot DBNull.Value) Then
          If TypeOf tempValue Is String Then
            Me.TICKETREVENUE = DataListUtility.DataListStringValueToDec(CStr(tempValue))
          Else
            Me.TICKETREVENUE = CType(tempValue, Decimal?)
          End If
        End If

      End If
    End If

    tempValue = Nothing
    formField = Nothing

    If dfi.TryGetValue("FACILITYREVENUE", formField) Then
      If formField IsNot Nothing Then
        tempValue = formField.Value

        If (tempValue IsNot Nothing AndAlso tempValue IsNot DBNull.Value) Then
          If TypeOf tempValue Is String Then
            Me.FACILITYREVENUE = DataListUtility.DataListStringValueToDec(CStr(tempValue))
          Else
            Me.FACILITYREVENUE = CType(tempValue, Decimal?)
          End If
        End If

      End If
    End If

    tempValue = Nothing
    formField = Nothing

    If dfi.TryGetValue("MERCHANDISEREVENUE", formField) Then
      If formField IsNot Nothing Then
        tempValue = formField.Value

        If (tempValue IsNot Nothing AndAlso tempValue IsNot DBNull.Value) Then
          If TypeOf tempValue Is String Then
            Me.MERCHANDISEREVENUE = DataListUtility.DataListStringValueToDec(CStr(tempValue))
          Else
            Me.MERCHANDISEREVENUE = CType(tempValue, Decimal?)
          End If
        End If

      End If
    End If

    ' This is the form-level CURRENCYID, separate from the CURRENCYID carried by each recent
    ' revenue row.
    tempGuidValue = Guid.Empty

    If dfi.TryGetValueForPropertyAssignment("CURRENCYID", tempGuidValue) Then
      Me.CURRENCYID = tempGuidValue
    End If

  End Sub
#End Region

#Region " SetValuesFromDataFormItem "
  ''' <summary>
  ''' Sends the base-class entry point into SetValues, the same mapping the reply constructor uses.
  ''' </summary>
  Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    Me.SetValues(dataFormItem)
  End Sub
#End Region

End Class

#End Region

#Region "Constituent/InteractionsPageExpression_Form"

''' <summary>
''' Follows the same shape as IndividualSummaryViewForm: no instances, one fixed spec id and request
''' helpers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionsPageExpressionViewForm

  Private Sub New()
  End Sub

  Public Shared ReadOnly Property SpecId As Guid
    Get
      Return _specId
    End Get
  End Property
  ''' <summary>
  ''' The spec id sent by CreateRequest for this form.
  ''' </summary>
  Private Shared ReadOnly _specId As New Guid("{81f33ad3-8850-4dfb-9436-d4922dd9d759}")

  ''' <summary>
  ''' Returns a request with this spec id but no RecordID; set RecordID before passing it to
  ''' LoadData.
  ''' </summary>
  Public Shared Function CreateRequest( _
         ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest

    Return DataFormServices.CreateDataFormLoadRequest( _
      provider, _specId)
  End Function

  ''' <summary>
  ''' Rejects a bad record id through ValidateRecordId before any request exists, then fills
  ''' RecordID and delegates to the request overload.
  ''' </summary>
  Public Shared Function LoadData( _
      ByVal provider As DorveTecWebServiceProvider, _
      ByVal recordId As String) As InteractionsPageExpressionViewFormData

    DataFormServices.ValidateRecordId(recordId)

    Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
    request.RecordID = recordId

    Return LoadData(provider, request)


  End Function

  ''' <summary>
  ''' Passes the request straight to GetFormData and returns whatever typed data it builds.
  ''' </summary>
  Public Shared Function LoadData( _
      ByVal provider As DorveTecWebServiceProvider, _
      ByVal request As ServiceProxy.DataFormLoadRequest) As InteractionsPageExpressionViewFormData

    Return DataFormServices.GetFormData(Of InteractionsPageExpressionViewFormData)(provider, request)

  End Function

End Class

#End Region

End Namespace
