Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Namespace DataLists.TopLevel
''' -----------------------------------------------------------------------------
''' <summary>
''' Represents a single row of data returned by the <see cref="ConstituentProfileDashboardRevenueSummaryDatalist"/> data list.
''' </summary>
''' -----------------------------------------------------------------------------
<Serializable()> _
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardRevenueSummaryDatalistRow
''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column TOTAL_NUMBER.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property TOTALNUMBER As Integer

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column TOTAL_AMOUNT.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property TOTALAMOUNT As Decimal

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column TOTAL_AMOUNT_HOUSEHOLD.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property TOTALAMOUNT_HOUSEHOLD As Decimal

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column TOTAL_YEARS.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property TOTALYEARS As Integer

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column GIVEN_SINCE_FISCAL_YEAR.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property GIVENSINCEFISCALYEAR As Integer

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column CONSECUTIVE_YEARS.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property CONSECUTIVEYEARS As Integer

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column TOTAL_REVENUE_WITH_GIFT_AID.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property TOTALREVENUEWITHGIFTAID As Decimal

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column FIRST_ID.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property FIRSTID As Guid

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column FIRST_RECORD_ID.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property FIRSTRECORDID As Guid

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column FIRST_DATE.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property FIRSTDATE As Nullable(Of DateTime)

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column FIRST_TYPE_CODE.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property FIRSTTYPECODE As Byte

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column FIRST_TYPE.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property FIRSTTYPE As String

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column FIRST_AMOUNT.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property FIRSTAMOUNT As Decimal

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column LATEST_ID.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property LATESTID As Guid

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column LATEST_RECORD_ID.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property LATESTRECORDID As Guid

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column LATEST_DATE.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property LATESTDATE As Nullable(Of DateTime)

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column LATEST_TYPE_CODE.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property LATESTTYPECODE As Byte

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column LATEST_TYPE.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property LATESTTYPE As String

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column LATEST_AMOUNT.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property LATESTAMOUNT As Decimal

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column CURRENCY_ISOCURRENCYCODE.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property CURRENCYISOCURRENCYCODE As String

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column CURRENCY_DECIMAL_DIGITS.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property CURRENCYDECIMALDIGITS As Byte

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column CURRENCY_SYMBOL.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property CURRENCYSYMBOL As String

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column CURRENCY_SYMBOL_DISPLAY_SETTING_CODE.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property CURRENCYSYMBOLDISPLAYSETTINGCODE As Byte

#Region "Constructors"
''' -----------------------------------------------------------------------------
''' <summary>
''' Create a new instance of the <see cref="ConstituentProfileDashboardRevenueSummaryDatalistRow"/> class.
''' </summary>
''' -----------------------------------------------------------------------------
Public Sub New()
    ' Leaves amounts, counts and codes at 0, strings and dates at Nothing, and the four ID
    ' properties at Guid.Empty. No server values are read by this constructor.
    MyBase.New()
End Sub

''' -----------------------------------------------------------------------------
''' <summary>
''' Create a data list row object from an array of raw string values, ordered according to the datalist output columns.
''' </summary>
Friend Sub New(dataListRowValues() As String)
    ' Used by CreateListRow for each raw value array the server returns.
    MyBase.New()
    
    ' The first argument is the highest index read below, which is 22 for the twenty-three values
    ' at positions 0 to 22. It is not the count of twenty-three. It must move with the indices
    ' whenever a column is added, removed or reordered.
    DataListServices.ValidateDataListOutputColumnCount(22, dataListRowValues, ConstituentProfileDashboardRevenueSummaryDatalist.SpecId)
    
    ' Positions follow the server's output column order, and each converter must match its
    ' column's type.
    Me.TOTALNUMBER = DataListUtility.DataListStringValueToInt(dataListRowValues(0))
    
    Me.TOTALAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(1))
    
    ' The property name keeps the underscore from TOTAL_AMOUNT_HOUSEHOLD, unlike the other
    ' properties, so callers use TOTALAMOUNT_HOUSEHOLD.
    Me.TOTALAMOUNT_HOUSEHOLD = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
    
    Me.TOTALYEARS = DataListUtility.DataListStringValueToInt(dataListRowValues(3))
    
    ' Here GIVENSINCEFISCALYEAR is read as an Integer. The recognition summary row reads a column
    ' of the same name as a date, so the two values are not interchangeable.
    Me.GIVENSINCEFISCALYEAR = DataListUtility.DataListStringValueToInt(dataListRowValues(4))
    
    Me.CONSECUTIVEYEARS = DataListUtility.DataListStringValueToInt(dataListRowValues(5))
    
    Me.TOTALREVENUEWITHGIFTAID = DataListUtility.DataListStringValueToDec(dataListRowValues(6))
    
    ' Positions 7 to 12 describe the first item and 13 to 18 the latest, in the same order. Each
    ' latest index is the matching first index plus 6, for example FIRSTAMOUNT at 12 and
    ' LATESTAMOUNT at 18.
    Me.FIRSTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(7))
    
    ' FIRSTID and FIRSTRECORDID are plain Guid, so unlike FIRSTDATE they cannot hold Nothing.
    Me.FIRSTRECORDID = DataListUtility.DataListStringValueToGuid(dataListRowValues(8))
    
    Me.FIRSTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(9))
    
    ' Type codes are read into a Byte, so the column must fit the range 0 to 255.
    Me.FIRSTTYPECODE = DataListUtility.DataListStringValueToByte(dataListRowValues(10))
    
    ' The type text is kept as the raw string, next to its numeric code at position 10.
    Me.FIRSTTYPE = dataListRowValues(11)
    
    Me.FIRSTAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(12))
    
    ' This mirrors position 7. Keep both groups in the same order if either one changes.
    Me.LATESTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(13))
    
    Me.LATESTRECORDID = DataListUtility.DataListStringValueToGuid(dataListRowValues(14))
    
    Me.LATESTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(15))
    
    Me.LATESTTYPECODE = DataListUtility.DataListStringValueToByte(dataListRowValues(16))
    
    Me.LATESTTYPE = dataListRowValues(17)
    
    Me.LATESTAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(18))
    
    ' Positions 19 to 22 hold the currency columns. Their strings at 19 and 21 are kept raw, and
    ' their byte values at 20 and 22 are converted.
    Me.CURRENCYISOCURRENCYCODE = dataListRowValues(19)
    
    ' Read as a Byte, so the column must fit the range 0 to 255.
    Me.CURRENCYDECIMALDIGITS = DataListUtility.DataListStringValueToByte(dataListRowValues(20))
    
    Me.CURRENCYSYMBOL = dataListRowValues(21)
    
    ' Index 22 is the last position, so the array must hold at least twenty-three values.
    Me.CURRENCYSYMBOLDISPLAYSETTINGCODE = DataListUtility.DataListStringValueToByte(dataListRowValues(22))
    
End Sub
#End Region

End Class

''' -----------------------------------------------------------------------------
''' <summary>
''' The filter data class for the <see cref="ConstituentProfileDashboardRevenueSummaryDatalist"/> data list.
''' </summary>
''' -----------------------------------------------------------------------------
<Serializable()> _
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardRevenueSummaryDatalistFilterData
#Region "Filter Fields"
''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the filter field CONSTITUENTID.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property CONSTITUENTID As Nullable(Of Guid)

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the filter field ISVISIBLE.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property ISVISIBLE As Nullable(Of Boolean)

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the filter field SELECTEDCURRENCYID.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property SELECTEDCURRENCYID As Nullable(Of Guid)

#End Region

#Region "Internal Implementation"
''' -----------------------------------------------------------------------------
''' <summary>
''' Create a data form item object containing the filter values.
''' </summary>
''' <returns>
''' A populated DataFormItem object, or Nothing if there are no filter values.
''' </returns>
''' -----------------------------------------------------------------------------
Friend Function BuildDataFormItemForFilter() As DataFormItem
    ' A new item is created on each call, so no filter values are shared between requests.
    Dim data As DataFormItem = New DataFormItem
    ' Boxing an unset Nullable gives Nothing, which SetValueIfNotNull skips, so only fields that
    ' were set reach the server.
    Dim value As Object = Nothing
    
    value = Me.CONSTITUENTID
    
    data.SetValueIfNotNull("CONSTITUENTID", value)
    
    value = Me.ISVISIBLE
    
    ' A False ISVISIBLE is sent. Only an unset one is left out.
    data.SetValueIfNotNull("ISVISIBLE", value)
    
    value = Me.SELECTEDCURRENCYID
    
    data.SetValueIfNotNull("SELECTEDCURRENCYID", value)
    
    ' With no field set, the method returns Nothing instead of an empty item. The Values Is
    ' Nothing test covers an item whose collection was never created.
    If (data.Values Is Nothing) OrElse (data.Values.Count = 0) Then
        Return Nothing
    End If
    
    Return data
End Function

#End Region

End Class

''' -----------------------------------------------------------------------------
''' <summary>
''' The "clientScriptClassName" for the ConstituentProfileDashboardRevenueSummaryDatalist.
''' </summary>
''' <remarks>
''' Provides static access to load the rows of the list.
''' </remarks>
''' -----------------------------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardRevenueSummaryDatalist
    ''' <summary>
    ''' New Guid throws on a malformed constant. In this shared initializer, that shows up as a
    ''' TypeInitializationException on first use of the class.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid(ConstituentProfileDashboardIdServices.DATALIST_CONSTITUENTPROFILEDASHBOARDREVENUESUMMARYDATALIST)
    ''' <summary>
    ''' Created once and reused for every load.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardRevenueSummaryDatalistRow) = AddressOf CreateListRow
    ''' <summary>
    ''' The private constructor keeps this all-shared class from being instantiated.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' The specId of the Datalist object that the methods of this class are mapped to.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Shared ReadOnly Property SpecId As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Delegate method to create row objects from arrays of raw string values.
    ''' </summary>
    ''' <remarks>
    ''' Used for static usage only.
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private Shared Function CreateListRow(rowValues() As String) As ConstituentProfileDashboardRevenueSummaryDatalistRow
        ' Hands the Friend row constructor to DataListServices.GetListRows as the row factory.
        Return New ConstituentProfileDashboardRevenueSummaryDatalistRow(rowValues)
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Create a datalist load request for the ConstituentProfileDashboardRevenueSummaryDatalist.
    ''' </summary>
    ''' <remarks>
    ''' Used for static usage only. The returned request object can be used to request datalist data using the GetListData() method.
    ''' </remarks>
    ''' <param name="provider">
    ''' The application object.
    ''' </param>
    ''' <returns>
    ''' A DataListLoadRequest object.
    ''' </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
        ' The returned request can be adjusted before it is passed to the request overload of
        ' GetRows.
        Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Get the list of rows for the ConstituentProfileDashboardRevenueSummaryDatalist.
    ''' </summary>
    ''' <remarks>
    ''' Used for static usage only. Uses an optional filter value object to filter the list results.
    ''' </remarks>
    ''' <param name="provider">
    ''' The application provider.
    ''' </param>
    ''' <param name="filter">
    ''' The value object containing filter values to use when loading the datalist on the server.
    ''' </param>
    ''' <returns>
    ''' The list of rows
    ''' </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function GetRows(provider As DorveTecWebServiceProvider, filter As ConstituentProfileDashboardRevenueSummaryDatalistFilterData) As ConstituentProfileDashboardRevenueSummaryDatalistRow()
        Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
        
        If (filter IsNot Nothing) Then
            ' A filter with every field unset still sets request.Parameters to Nothing. A Nothing
            ' filter leaves them as CreateRequest made them.
            request.Parameters = filter.BuildDataFormItemForFilter()
        End If
        
        ' Both overloads end in the request overload, so fetch changes belong there.
        Return GetRows(provider, request)
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Get the list of rows for the ConstituentProfileDashboardRevenueSummaryDatalist.
    ''' </summary>
    ''' <remarks>
    ''' Used for static usage only. Uses a DataListLoadRequest object to filter the list results.
    ''' </remarks>
    ''' <param name="provider">
    ''' The application provider.
    ''' </param>
    ''' <param name="request">
    ''' The request object containing the parameters to run the datalist.
    ''' </param>
    ''' <returns>
    ''' The list of rows
    ''' </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function GetRows(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataListLoadRequest) As ConstituentProfileDashboardRevenueSummaryDatalistRow()
        ' Nothing checks that the request was made for this SpecId. Rows are always parsed with
        ' this list's twenty-three-value layout.
        Return DataListServices.GetListRows(Of ConstituentProfileDashboardRevenueSummaryDatalistRow)(provider, _rowFactoryDelegate, request)
    End Function

End Class
End Namespace
