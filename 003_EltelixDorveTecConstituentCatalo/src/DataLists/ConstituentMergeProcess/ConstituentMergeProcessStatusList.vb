' Loads process status rows for one context record from a server-side data list and exposes them
' as typed rows, with an optional status filter. ConstituentMergeProcessStatusList offers a
' filtered record-ID overload and a raw-request overload. Both end in DataListServices.GetListRows
' with a shared factory delegate that calls the row's Friend constructor.
' ConstituentMergeProcessStatusListFilterData turns its StatusCode into a DataFormItem that is
' placed on request.Parameters. Only the ID and the two timestamps are converted; the counts,
' duration and flags stay as strings.
Imports System
Imports System.Collections.Generic
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace DataLists.ConstituentMergeProcess

''' <summary>
''' The private constructor and Shared members make this a call-only class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentMergeProcessStatusList
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Spec ID that CreateRequest binds to each request for this list.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("4e1ef796-7b3b-41c3-8584-1a242802b817")

    ''' <summary>
    ''' Shared by all calls, so GetListRows can build rows through CreateListRow.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentMergeProcessStatusListRow) = New DataListRowFactoryDelegate(Of ConstituentMergeProcessStatusListRow)(AddressOf CreateListRow)

    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentMergeProcessStatusListRow
        Return New ConstituentMergeProcessStatusListRow(rowValues)
    End Function

    ''' <summary>
    ''' Returns a new request bound to SpecId, for callers that fill it themselves and use the
    ''' request overload.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
        Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' The only record-ID overload takes a filter. Passing Nothing as the filter gives a request
    ''' without parameters, while an empty record ID throws ArgumentException before any request
    ''' exists.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ConstituentMergeProcessStatusListFilterData) As ConstituentMergeProcessStatusListRow()
        If String.IsNullOrEmpty(recordID) Then
            Throw New ArgumentException("recordID is required for this datalist.", "recordID")
        End If
        Dim request As DataListLoadRequest = CreateRequest(provider)
        request.ContextRecordID = recordID
        ' Parameters are set only when a filter object is given; BuildDataFormItemForFilter may
        ' itself return Nothing, and that is assigned as is.
        If Not filter Is Nothing Then
            request.Parameters = filter.BuildDataFormItemForFilter
        End If
        Return GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Both paths end here; a request passed in directly gets no record ID check.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentMergeProcessStatusListRow()
        Return DataListServices.GetListRows(Of ConstituentMergeProcessStatusListRow)(provider, _rowFactoryDelegate, request)
    End Function
End Class

''' <summary>
''' Status row of fifteen fields, filled by position from the service's string values.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentMergeProcessStatusListRow
    Private _ID As Guid
    Public Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    Private _Process_name As String
    Public Property Process_name() As String
        Get
            Return _Process_name
        End Get
        Set(ByVal value As String)
            _Process_name = value
        End Set
    End Property

    Private _Status As String
    Public Property Status() As String
        Get
            Return _Status
        End Get
        Set(ByVal value As String)
            _Status = value
        End Set
    End Property

    Private _Status_message As String
    Public Property Status_message() As String
        Get
            Return _Status_message
        End Get
        Set(ByVal value As String)
            _Status_message = value
        End Set
    End Property

    Private _Started_by As String
    Public Property Started_by() As String
        Get
            Return _Started_by
        End Get
        Set(ByVal value As String)
            _Started_by = value
        End Set
    End Property

    ''' <summary>
    ''' Started and Ended are nullable, so a row can lack either time. Duration is the service's own
    ''' string and is not derived from these two.
    ''' </summary>
    Private _Started As Nullable(Of DateTime)
    Public Property Started() As Nullable(Of DateTime)
        Get
            Return _Started
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            _Started = value
        End Set
    End Property

    Private _Ended As Nullable(Of DateTime)
    Public Property Ended() As Nullable(Of DateTime)
        Get
            Return _Ended
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            _Ended = value
        End Set
    End Property

    Private _Duration As String
    Public Property Duration() As String
        Get
            Return _Duration
        End Get
        Set(ByVal value As String)
            _Duration = value
        End Set
    End Property

    ''' <summary>
    ''' The count columns are stored as strings, so no numeric parsing or validation happens on
    ''' load.
    ''' </summary>
    Private _Number_of_records_processed As String
    Public Property Number_of_records_processed() As String
        Get
            Return _Number_of_records_processed
        End Get
        Set(ByVal value As String)
            _Number_of_records_processed = value
        End Set
    End Property

    Private _Number_of_exception_records As String
    Public Property Number_of_exception_records() As String
        Get
            Return _Number_of_exception_records
        End Get
        Set(ByVal value As String)
            _Number_of_exception_records = value
        End Set
    End Property

    Private _Total_count As String
    Public Property Total_count() As String
        Get
            Return _Total_count
        End Get
        Set(ByVal value As String)
            _Total_count = value
        End Set
    End Property

    Private _Server_name As String
    Public Property Server_name() As String
        Get
            Return _Server_name
        End Get
        Set(ByVal value As String)
            _Server_name = value
        End Set
    End Property

    Private _ImageKey As String
    Public Property ImageKey() As String
        Get
            Return _ImageKey
        End Get
        Set(ByVal value As String)
            _ImageKey = value
        End Set
    End Property

    ''' <summary>
    ''' Completed and EnableDownload are strings, not Booleans, so comparisons must use the text the
    ''' service returns.
    ''' </summary>
    Private _Completed As String
    Public Property Completed() As String
        Get
            Return _Completed
        End Get
        Set(ByVal value As String)
            _Completed = value
        End Set
    End Property

    Private _EnableDownload As String
    Public Property EnableDownload() As String
        Get
            Return _EnableDownload
        End Get
        Set(ByVal value As String)
            _EnableDownload = value
        End Set
    End Property

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Reads positions 0 through 14, so at least fifteen values are needed or indexing throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
        ' The count check runs before any position is read.
        DataListServices.ValidateDataListOutputColumnCount(14, dataListRowValues, ConstituentMergeProcessStatusList.SpecId)
        ' Only position 0 becomes a Guid, and positions 5 and 6 become nullable dates; every other
        ' column is copied as a string.
        _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        _Process_name = dataListRowValues(1)
        _Status = dataListRowValues(2)
        _Status_message = dataListRowValues(3)
        _Started_by = dataListRowValues(4)
        _Started = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
        _Ended = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
        _Duration = dataListRowValues(7)
        _Number_of_records_processed = dataListRowValues(8)
        _Number_of_exception_records = dataListRowValues(9)
        _Total_count = dataListRowValues(10)
        _Server_name = dataListRowValues(11)
        _ImageKey = dataListRowValues(12)
        _Completed = dataListRowValues(13)
        _EnableDownload = dataListRowValues(14)

    End Sub
End Class

''' <summary>
''' Allows the setting of filter parameters which will filter the rows
''' returned by the <see cref="ConstituentMergeProcessStatusList"/> data list.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentMergeProcessStatusListFilterData
    ''' <summary>
    ''' A non-nullable enum, so an instance whose property was never set holds Completed (0), not
    ''' Nothing.
    ''' </summary>
    Public Property StatusCode() As ConstituentMergeProcessStatusListFilterData.StatusCodeVALUES

    ''' <summary>
    ''' Returns an item holding StatusCode, or Nothing when the item ends up with no values.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem
        Dim filterItem As New DataFormItem
        Dim val As Object = Nothing
        ' Boxing the enum never gives Nothing, so StatusCode is offered on every call.
        val = StatusCode
        filterItem.SetValueIfNotNull("StatusCode", val)
        ' An empty or missing Values collection makes the method return Nothing rather than an
        ' empty item.
        If filterItem.Values Is Nothing OrElse filterItem.Values.Count = 0 Then Return Nothing
        Return filterItem
    End Function

#Region "Value Enums"

    ''' <summary>
    ''' Status choices; Completed is value 0 and also the property's default.
    ''' </summary>
    Public Enum StatusCodeVALUES

        Completed = 0
        Running = 1
        Did_Not_Finish = 2
    End Enum

#End Region

End Class
End Namespace
