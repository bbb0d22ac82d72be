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
''' Represents a single row of data returned by the <see cref="ConstituentProfileDashboardRecognitionSummaryDatalist"/> data list.
''' </summary>
''' -----------------------------------------------------------------------------
<Serializable()> _
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardRecognitionSummaryDatalistRow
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
''' Maps to the output column AVERAGE_AMOUNT.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property AVERAGEAMOUNT As Decimal

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column MOST_FREQUENT_AMOUNT.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property MOSTFREQUENTAMOUNT As Decimal

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column TOTAL_YEARS.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property TOTALYEARS As Integer

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column CONSECUTIVE_YEARS.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property CONSECUTIVEYEARS As Integer

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column GIVEN_SINCE_FISCAL_YEAR.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property GIVENSINCEFISCALYEAR As Nullable(Of DateTime)

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column TOTAL_GROUP_AMOUNT.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property TOTALGROUPAMOUNT As Decimal

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column TOTAL_GROUP_MEMBER_AMOUNT.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property TOTALGROUPMEMBERAMOUNT As Decimal

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column TOTAL_RECOGNITION_WITH_GIFT_AID.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property TOTALRECOGNITIONWITHGIFTAID As Decimal

#Region "Constructors"
''' -----------------------------------------------------------------------------
''' <summary>
''' Create a new instance of the <see cref="ConstituentProfileDashboardRecognitionSummaryDatalistRow"/> class.
''' </summary>
''' -----------------------------------------------------------------------------
Public Sub New()
    ' Leaves every property at its type default: 0 for the counts and amounts, Nothing for
    ' GIVENSINCEFISCALYEAR. No server values are read by this constructor.
    MyBase.New()
End Sub

''' -----------------------------------------------------------------------------
''' <summary>
''' Create a data list row object from an array of raw string values, ordered according to the datalist output columns.
''' </summary>
Friend Sub New(dataListRowValues() As String)
    ' Used by CreateListRow in the data list class, once for each raw value array the server
    ' returns.
    MyBase.New()
    
    ' The first argument matches the highest index read below, which is 9 for the ten values at
    ' positions 0 to 9. It is not the column count itself. Adding, removing or reordering an
    ' output column means changing this number and every later index together.
    DataListServices.ValidateDataListOutputColumnCount(9, dataListRowValues, ConstituentProfileDashboardRecognitionSummaryDatalist.SpecId)
    
    ' Positions follow the server's output column order, not the order of the properties above.
    ' The conversion used at each position must match that column's type.
    Me.TOTALNUMBER = DataListUtility.DataListStringValueToInt(dataListRowValues(0))
    
    Me.TOTALAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(1))
    
    Me.AVERAGEAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
    
    Me.MOSTFREQUENTAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(3))
    
    Me.TOTALYEARS = DataListUtility.DataListStringValueToInt(dataListRowValues(4))
    
    Me.CONSECUTIVEYEARS = DataListUtility.DataListStringValueToInt(dataListRowValues(5))
    
    ' Here this column is read as a date. The revenue summary row reads a column of the same name
    ' as an Integer, so the two values cannot be copied or compared directly.
    Me.GIVENSINCEFISCALYEAR = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
    
    Me.TOTALGROUPAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(7))
    
    Me.TOTALGROUPMEMBERAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(8))
    
    ' Index 9 is the last position, so the array must hold at least ten values.
    Me.TOTALRECOGNITIONWITHGIFTAID = DataListUtility.DataListStringValueToDec(dataListRowValues(9))
    
End Sub
#End Region

End Class

''' -----------------------------------------------------------------------------
''' <summary>
''' The filter data class for the <see cref="ConstituentProfileDashboardRecognitionSummaryDatalist"/> data list.
''' </summary>
''' -----------------------------------------------------------------------------
<Serializable()> _
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardRecognitionSummaryDatalistFilterData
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
    ' A new item is created on each call, so repeated calls never share values with an earlier
    ' request.
    Dim data As DataFormItem = New DataFormItem
    ' Each field is boxed into this Object before it is set. A Nullable with no value boxes to
    ' Nothing, so SetValueIfNotNull leaves unset fields out instead of sending an empty value.
    Dim value As Object = Nothing
    
    value = Me.CONSTITUENTID
    
    data.SetValueIfNotNull("CONSTITUENTID", value)
    
    value = Me.ISVISIBLE
    
    ' An ISVISIBLE set to False is still sent, because a boxed False is not Nothing. Only an unset
    ' ISVISIBLE is left out.
    data.SetValueIfNotNull("ISVISIBLE", value)
    
    value = Me.SELECTEDCURRENCYID
    
    data.SetValueIfNotNull("SELECTEDCURRENCYID", value)
    
    ' When no field is set, the method returns Nothing rather than an empty item. The Values Is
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
''' The "clientScriptClassName" for the ConstituentProfileDashboardRecognitionSummaryDatalist.
''' </summary>
''' <remarks>
''' Provides static access to load the rows of the list.
''' </remarks>
''' -----------------------------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardRecognitionSummaryDatalist
    ''' <summary>
    ''' New Guid throws if the constant is not a valid GUID string. Because this is a shared
    ''' initializer, that failure appears as a TypeInitializationException on the first use of any
    ''' shared member.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid(ConstituentProfileDashboardIdServices.DATALIST_CONSTITUENTPROFILEDASHBOARDRECOGNITIONSUMMARYDATALIST)
    ''' <summary>
    ''' Built once and reused for every load of this list.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardRecognitionSummaryDatalistRow) = AddressOf CreateListRow
    ''' <summary>
    ''' Every member is shared, and the private constructor keeps the class from being instantiated.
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
    Private Shared Function CreateListRow(rowValues() As String) As ConstituentProfileDashboardRecognitionSummaryDatalistRow
        ' Wraps the Friend row constructor so it can be passed to DataListServices.GetListRows as
        ' the row factory.
        Return New ConstituentProfileDashboardRecognitionSummaryDatalistRow(rowValues)
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Create a datalist load request for the ConstituentProfileDashboardRecognitionSummaryDatalist.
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
        Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Get the list of rows for the ConstituentProfileDashboardRecognitionSummaryDatalist.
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
    Public Shared Function GetRows(provider As DorveTecWebServiceProvider, filter As ConstituentProfileDashboardRecognitionSummaryDatalistFilterData) As ConstituentProfileDashboardRecognitionSummaryDatalistRow()
        Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
        
        If (filter IsNot Nothing) Then
            ' If every field is unset, this still replaces request.Parameters and sets it to
            ' Nothing. A Nothing filter leaves the parameters as CreateRequest made them.
            request.Parameters = filter.BuildDataFormItemForFilter()
        End If
        
        ' All loading goes through the request overload, so changes to how rows are fetched belong
        ' there.
        Return GetRows(provider, request)
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Get the list of rows for the ConstituentProfileDashboardRecognitionSummaryDatalist.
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
    Public Shared Function GetRows(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataListLoadRequest) As ConstituentProfileDashboardRecognitionSummaryDatalistRow()
        ' Nothing here checks that the request was created for this SpecId. Whatever rows come
        ' back are parsed with this list's ten-value row layout.
        Return DataListServices.GetListRows(Of ConstituentProfileDashboardRecognitionSummaryDatalistRow)(provider, _rowFactoryDelegate, request)
    End Function

End Class
End Namespace
