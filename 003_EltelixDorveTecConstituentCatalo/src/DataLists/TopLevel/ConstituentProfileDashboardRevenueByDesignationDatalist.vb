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
''' Represents a single row of data returned by the <see cref="ConstituentProfileDashboardRevenueByDesignationDatalist"/> data list.
''' </summary>
''' -----------------------------------------------------------------------------
<Serializable()> _
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardRevenueByDesignationDatalistRow
''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column NAME.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property NAME As String

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column CONSTITUENT_AMOUNT.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property CONSTITUENTAMOUNT As Decimal

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column CONSTITUENT_NUMBER.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property CONSTITUENTNUMBER As Integer

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column MEMBER_AMOUNT.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property MEMBERAMOUNT As Decimal

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column MEMBER_NUMBER.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property MEMBERNUMBER As Integer

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column ASSOCIATED_GROUPS_AMOUNT.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property ASSOCIATEDGROUPSAMOUNT As Decimal

''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column ASSOCIATED_GROUPS_NUMBER.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property ASSOCIATEDGROUPSNUMBER As Integer

#Region "Constructors"
''' -----------------------------------------------------------------------------
''' <summary>
''' Create a new instance of the <see cref="ConstituentProfileDashboardRevenueByDesignationDatalistRow"/> class.
''' </summary>
''' -----------------------------------------------------------------------------
Public Sub New()
    ' Leaves NAME as Nothing and every amount and count at 0. No server values are read by this
    ' constructor.
    MyBase.New()
End Sub

''' -----------------------------------------------------------------------------
''' <summary>
''' Create a data list row object from an array of raw string values, ordered according to the datalist output columns.
''' </summary>
Friend Sub New(dataListRowValues() As String)
    ' Used by CreateListRow for each raw value array the server returns.
    MyBase.New()
    
    ' The first argument is the highest index read below, which is 6 for the seven values at
    ' positions 0 to 6, not the count of seven. Keep it in step with the indices when columns
    ' change.
    DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, ConstituentProfileDashboardRevenueByDesignationDatalist.SpecId)
    
    ' The name is kept as the raw string. Every later position is converted, and the converter
    ' must match that column's type.
    Me.NAME = dataListRowValues(0)
    
    ' After the name, columns come in amount-then-number pairs: constituent at 1 and 2, member at
    ' 3 and 4, associated groups at 5 and 6. Swapping an amount with its number would parse a
    ' count as a decimal and the reverse.
    Me.CONSTITUENTAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(1))
    
    Me.CONSTITUENTNUMBER = DataListUtility.DataListStringValueToInt(dataListRowValues(2))
    
    Me.MEMBERAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(3))
    
    Me.MEMBERNUMBER = DataListUtility.DataListStringValueToInt(dataListRowValues(4))
    
    Me.ASSOCIATEDGROUPSAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(5))
    
    ' Index 6 is the last position, so the array must hold at least seven values.
    Me.ASSOCIATEDGROUPSNUMBER = DataListUtility.DataListStringValueToInt(dataListRowValues(6))
    
End Sub
#End Region

End Class

''' -----------------------------------------------------------------------------
''' <summary>
''' The filter data class for the <see cref="ConstituentProfileDashboardRevenueByDesignationDatalist"/> data list.
''' </summary>
''' -----------------------------------------------------------------------------
<Serializable()> _
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardRevenueByDesignationDatalistFilterData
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
    ' A new item is created on each call, so nothing carries over from an earlier request.
    Dim data As DataFormItem = New DataFormItem
    ' Unset Nullable fields box to Nothing through this Object, so SetValueIfNotNull skips them.
    Dim value As Object = Nothing
    
    value = Me.CONSTITUENTID
    
    data.SetValueIfNotNull("CONSTITUENTID", value)
    
    value = Me.ISVISIBLE
    
    ' A False ISVISIBLE is sent. Only an unset one is omitted.
    data.SetValueIfNotNull("ISVISIBLE", value)
    
    value = Me.SELECTEDCURRENCYID
    
    data.SetValueIfNotNull("SELECTEDCURRENCYID", value)
    
    ' With no field set, the method returns Nothing, not an empty item. The Values Is Nothing test
    ' covers an item whose collection was never created.
    If (data.Values Is Nothing) OrElse (data.Values.Count = 0) Then
        Return Nothing
    End If
    
    Return data
End Function

#End Region

End Class

''' -----------------------------------------------------------------------------
''' <summary>
''' The "clientScriptClassName" for the ConstituentProfileDashboardRevenueByDesignationDatalist.
''' </summary>
''' <remarks>
''' Provides static access to load the rows of the list.
''' </remarks>
''' -----------------------------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardRevenueByDesignationDatalist
    ''' <summary>
    ''' An invalid GUID string in the constant makes this initializer throw, and first use of the
    ''' class then fails with a TypeInitializationException.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid(ConstituentProfileDashboardIdServices.DATALIST_CONSTITUENTPROFILEDASHBOARDREVENUEBYDESIGNATIONDATALIST)
    ''' <summary>
    ''' Created once and reused for every load.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardRevenueByDesignationDatalistRow) = AddressOf CreateListRow
    ''' <summary>
    ''' All members are shared, and the private constructor prevents instances.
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
    Private Shared Function CreateListRow(rowValues() As String) As ConstituentProfileDashboardRevenueByDesignationDatalistRow
        ' Passes the Friend row constructor to DataListServices.GetListRows as the row factory.
        Return New ConstituentProfileDashboardRevenueByDesignationDatalistRow(rowValues)
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Create a datalist load request for the ConstituentProfileDashboardRevenueByDesignationDatalist.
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
        ' The returned request can be changed before it is passed to the request overload of
        ' GetRows.
        Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Get the list of rows for the ConstituentProfileDashboardRevenueByDesignationDatalist.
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
    Public Shared Function GetRows(provider As DorveTecWebServiceProvider, filter As ConstituentProfileDashboardRevenueByDesignationDatalistFilterData) As ConstituentProfileDashboardRevenueByDesignationDatalistRow()
        Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
        
        If (filter IsNot Nothing) Then
            ' An all-unset filter still overwrites request.Parameters, setting it to Nothing. A
            ' Nothing filter leaves them as created.
            request.Parameters = filter.BuildDataFormItemForFilter()
        End If
        
        ' Loading always goes through the request overload, so fetch changes belong there.
        Return GetRows(provider, request)
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Get the list of rows for the ConstituentProfileDashboardRevenueByDesignationDatalist.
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
    Public Shared Function GetRows(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataListLoadRequest) As ConstituentProfileDashboardRevenueByDesignationDatalistRow()
        ' No check ties the request to this SpecId. Returned rows are always parsed with this
        ' seven-value layout.
        Return DataListServices.GetListRows(Of ConstituentProfileDashboardRevenueByDesignationDatalistRow)(provider, _rowFactoryDelegate, request)
    End Function

End Class
End Namespace
