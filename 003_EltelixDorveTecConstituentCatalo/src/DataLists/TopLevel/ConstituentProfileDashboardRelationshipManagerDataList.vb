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
''' Represents a single row of data returned by the <see cref="ConstituentProfileDashboardRelationshipManagerDataList"/> data list.
''' </summary>
''' -----------------------------------------------------------------------------
<Serializable()> _
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardRelationshipManagerDataListRow
''' -----------------------------------------------------------------------------
''' <summary>
''' Maps to the output column FUNDRAISER.
''' </summary>
''' -----------------------------------------------------------------------------
Public Property FUNDRAISER As String

#Region "Constructors"
''' -----------------------------------------------------------------------------
''' <summary>
''' Create a new instance of the <see cref="ConstituentProfileDashboardRelationshipManagerDataListRow"/> class.
''' </summary>
''' -----------------------------------------------------------------------------
Public Sub New()
    ' Leaves FUNDRAISER as Nothing. No server values are read by this constructor.
    MyBase.New()
End Sub

''' -----------------------------------------------------------------------------
''' <summary>
''' Create a data list row object from an array of raw string values, ordered according to the datalist output columns.
''' </summary>
Friend Sub New(dataListRowValues() As String)
    ' Used by CreateListRow in the data list class for each raw value array the server returns.
    MyBase.New()
    
    ' The first argument is the highest index read below, 0 for the single column, not the column
    ' count. Adding a column means raising it to match the new last index.
    DataListServices.ValidateDataListOutputColumnCount(0, dataListRowValues, ConstituentProfileDashboardRelationshipManagerDataList.SpecId)
    
    ' The raw string is kept as it is, with no conversion or trimming.
    Me.FUNDRAISER = dataListRowValues(0)
    
End Sub
#End Region

End Class

''' -----------------------------------------------------------------------------
''' <summary>
''' The filter data class for the <see cref="ConstituentProfileDashboardRelationshipManagerDataList"/> data list.
''' </summary>
''' -----------------------------------------------------------------------------
<Serializable()> _
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardRelationshipManagerDataListFilterData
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
    ' A new item is created on each call, so no values carry over between requests.
    Dim data As DataFormItem = New DataFormItem
    ' Boxing a Nullable with no value gives Nothing, which is what lets SetValueIfNotNull leave
    ' unset fields out.
    Dim value As Object = Nothing
    
    value = Me.CONSTITUENTID
    
    data.SetValueIfNotNull("CONSTITUENTID", value)
    
    value = Me.ISVISIBLE
    
    ' False is sent as a value. Only an unset ISVISIBLE is left out.
    data.SetValueIfNotNull("ISVISIBLE", value)
    
    ' With neither field set, the method returns Nothing instead of an empty item. This list has
    ' no SELECTEDCURRENCYID filter field, unlike the other dashboard lists.
    If (data.Values Is Nothing) OrElse (data.Values.Count = 0) Then
        Return Nothing
    End If
    
    Return data
End Function

#End Region

End Class

''' -----------------------------------------------------------------------------
''' <summary>
''' The "clientScriptClassName" for the ConstituentProfileDashboardRelationshipManagerDataList.
''' </summary>
''' <remarks>
''' Provides static access to load the rows of the list.
''' </remarks>
''' -----------------------------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardRelationshipManagerDataList
    ''' <summary>
    ''' A constant that is not a valid GUID string makes this initializer throw, which appears as a
    ''' TypeInitializationException on first use of the class.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid(ConstituentProfileDashboardIdServices.DATALIST_CONSTITUENTPROFILEDASHBOARDRELATIONSHIPMANAGERDATALIST)
    ''' <summary>
    ''' Created once and shared by every load.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardRelationshipManagerDataListRow) = AddressOf CreateListRow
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
    Private Shared Function CreateListRow(rowValues() As String) As ConstituentProfileDashboardRelationshipManagerDataListRow
        ' Hands the Friend row constructor to DataListServices.GetListRows as the row factory.
        Return New ConstituentProfileDashboardRelationshipManagerDataListRow(rowValues)
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Create a datalist load request for the ConstituentProfileDashboardRelationshipManagerDataList.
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
    ''' Get the list of rows for the ConstituentProfileDashboardRelationshipManagerDataList.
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
    Public Shared Function GetRows(provider As DorveTecWebServiceProvider, filter As ConstituentProfileDashboardRelationshipManagerDataListFilterData) As ConstituentProfileDashboardRelationshipManagerDataListRow()
        Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
        
        If (filter IsNot Nothing) Then
            ' A filter with both fields unset sets request.Parameters to Nothing. A Nothing filter
            ' leaves the parameters untouched.
            request.Parameters = filter.BuildDataFormItemForFilter()
        End If
        
        ' Both overloads end up in the request overload below.
        Return GetRows(provider, request)
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Get the list of rows for the ConstituentProfileDashboardRelationshipManagerDataList.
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
    Public Shared Function GetRows(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataListLoadRequest) As ConstituentProfileDashboardRelationshipManagerDataListRow()
        ' The request's spec is not checked here. Rows are always parsed with this list's
        ' one-column layout.
        Return DataListServices.GetListRows(Of ConstituentProfileDashboardRelationshipManagerDataListRow)(provider, _rowFactoryDelegate, request)
    End Function

End Class
End Namespace
