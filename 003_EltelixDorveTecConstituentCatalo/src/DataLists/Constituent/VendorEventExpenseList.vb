' Fetches an event expense data list for a context record and parses each returned row into an
' object with twelve fields. VendorEventExpenseList keeps a spec ID and a shared factory delegate
' over CreateListRow. GetRows checks the record ID, creates a request through CreateRequest, sets
' its context record, and passes it with the delegate to DataListServices.GetListRows. No filter
' type exists, so this path adds no request parameters.
#Region " Imports "

Imports System.CodeDom.Compiler


#End Region

Namespace DataLists.Constituent

  ''' <summary>
  ''' One parsed row pairing event details with one expense's amounts and dates. Guid and Decimal
  ''' fields always hold a value, and only the three dates and the strings can be Nothing.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
  Public NotInheritable Class VendorEventExpenseListRow

    Private _EventID As System.Guid
    Private _Event_name As String
    Private _Event_date As System.Nullable(Of Date)
    Private _Event_location As String
    Private _ExpenseID As System.Guid
    Private _Expense_type As String
    ''' <summary>
    ''' The three amounts are plain Decimal, not nullable, so a blank column still leaves a number
    ''' in the field.
    ''' </summary>
    Private _Budgeted_amount As Decimal
    Private _Actual_amount As Decimal
    Private _Amount_paid As Decimal
    Private _Date_due As System.Nullable(Of Date)
    Private _Date_paid As System.Nullable(Of Date)
    ''' <summary>
    ''' Filled from the last column, index 11, as a Guid, alongside the three amounts.
    ''' </summary>
    Private _BASECURRENCYID As System.Guid

    Public Property EventID As System.Guid
      Get
        Return _EventID
      End Get
      Set(ByVal value As System.Guid)
        _EventID = value
      End Set
    End Property

    Public Property Event_name As String
      Get
        Return _Event_name
      End Get
      Set(ByVal value As String)
        _Event_name = value
      End Set
    End Property

    Public Property Event_date As System.Nullable(Of Date)
      Get
        Return _Event_date
      End Get
      Set(ByVal value As System.Nullable(Of Date))
        _Event_date = value
      End Set
    End Property

    Public Property Event_location As String
      Get
        Return _Event_location
      End Get
      Set(ByVal value As String)
        _Event_location = value
      End Set
    End Property

    Public Property ExpenseID As System.Guid
      Get
        Return _ExpenseID
      End Get
      Set(ByVal value As System.Guid)
        _ExpenseID = value
      End Set
    End Property

    Public Property Expense_type As String
      Get
        Return _Expense_type
      End Get
      Set(ByVal value As String)
        _Expense_type = value
      End Set
    End Property

    Public Property Budgeted_amount As Decimal
      Get
        Return _Budgeted_amount
      End Get
      Set(ByVal value As Decimal)
        _Budgeted_amount = value
      End Set
    End Property

    Public Property Actual_amount As Decimal
      Get
        Return _Actual_amount
      End Get
      Set(ByVal value As Decimal)
        _Actual_amount = value
      End Set
    End Property

    Public Property Amount_paid As Decimal
      Get
        Return _Amount_paid
      End Get
      Set(ByVal value As Decimal)
        _Amount_paid = value
      End Set
    End Property

    Public Property Date_due As System.Nullable(Of Date)
      Get
        Return _Date_due
      End Get
      Set(ByVal value As System.Nullable(Of Date))
        _Date_due = value
      End Set
    End Property

    Public Property Date_paid As System.Nullable(Of Date)
      Get
        Return _Date_paid
      End Get
      Set(ByVal value As System.Nullable(Of Date))
        _Date_paid = value
      End Set
    End Property

    Public Property BASECURRENCYID As System.Guid
      Get
        Return _BASECURRENCYID
      End Get
      Set(ByVal value As System.Guid)
        _BASECURRENCYID = value
      End Set
    End Property

    Public Sub New()

      ' Parameterless constructor required for XML serialization.

    End Sub

    ''' <summary>
    ''' Maps by position: (0) and (4) are the event and expense Guids, (2), (9) and (10) become
    ''' nullable dates, (6) to (8) become Decimals via DataListStringValueToDec, and (11) becomes
    ''' BASECURRENCYID. The index order must match the list's output columns. The column check runs
    ''' before any field is set.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())

      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(11, dataListRowValues, VendorEventExpenseList.SpecId)

      _EventID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      _Event_name = dataListRowValues(1)
      _Event_date = DataListUtility.DataListStringValueToDate(dataListRowValues(2))
      _Event_location = dataListRowValues(3)
      _ExpenseID = DataListUtility.DataListStringValueToGuid(dataListRowValues(4))
      _Expense_type = dataListRowValues(5)
      _Budgeted_amount = DataListUtility.DataListStringValueToDec(dataListRowValues(6))
      _Actual_amount = DataListUtility.DataListStringValueToDec(dataListRowValues(7))
      _Amount_paid = DataListUtility.DataListStringValueToDec(dataListRowValues(8))
      _Date_due = DataListUtility.DataListStringValueToDate(dataListRowValues(9))
      _Date_paid = DataListUtility.DataListStringValueToDate(dataListRowValues(10))
      _BASECURRENCYID = DataListUtility.DataListStringValueToGuid(dataListRowValues(11))

    End Sub

  End Class

  ''' <summary>
  ''' Represents the VendorEventExpenseList datalist.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class VendorEventExpenseList

    ''' <summary>
    ''' Read by SpecId for the request and for each row's column check.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid
    ''' <summary>
    ''' Built once per type and reused by every GetRows call as the factory passed to GetListRows.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of VendorEventExpenseListRow) = AddressOf CreateListRow

    ''' <summary>
    ''' Private so the shared-only class cannot be instantiated.
    ''' </summary>
    Private Sub New()

    End Sub

    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Passes the array unchanged to the row constructor, which parses and validates it.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As VendorEventExpenseListRow
      Return New VendorEventExpenseListRow(rowValues)
    End Function

    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Throws ArgumentException for a null or empty recordID before any request is made, though
    ''' whitespace passes. The request gets its ContextRecordID after creation and is then
    ''' forwarded.
    ''' </summary>
    Public Shared Function GetRows( _
      ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
      ByVal recordID As String _
      ) As VendorEventExpenseListRow()

      If String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If

      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = Nothing
      request = CreateRequest(provider)
      request.ContextRecordID = recordID

      Return GetRows(provider, request)

    End Function

    ''' <summary>
    ''' No recordID check here. Callers that need extra request settings build the request with
    ''' CreateRequest, change it, and call this overload directly.
    ''' </summary>
    Public Shared Function GetRows( _
      ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
      ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
      ) As VendorEventExpenseListRow()

      Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of VendorEventExpenseListRow)( _
        provider, _rowFactoryDelegate, request)

    End Function

  End Class

End Namespace
