' Lists the job schedules of one business process record, turning each raw string row into a
' BusinessProcessJobScheduleListRow with typed IDs, flags, nullable dates and HourMinute times.
' GetRows with a record ID rejects a null or empty ID, builds a request through CreateRequest,
' sets ContextRecordID and hands off to the request overload. That overload calls
' DataListServices.GetListRows with the shared row factory. The factory calls the Friend row
' constructor, which checks the column count against SpecId and converts positions 0 to 10 in
' order.
Option Strict Off
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.BusinessProcess
    ''' <summary>
    ''' Holds only shared members; the private constructor prevents instances.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BusinessProcessJobScheduleList
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("{791f7ef0-f607-11df-b683-fd2a4824019b}")
        ''' <summary>
        ''' Built once and reused for every load. It lets GetListRows reach the Friend row
        ''' constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As WebAPI.DataListRowFactoryDelegate(Of BusinessProcessJobScheduleListRow) = AddressOf CreateListRow

        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return BusinessProcessJobScheduleList._specId
            End Get
        End Property

        Private Shared Function CreateListRow(ByVal rowValues As String()) As BusinessProcessJobScheduleListRow
            Return New BusinessProcessJobScheduleListRow(rowValues)
        End Function

        ''' <summary>
        ''' Returns a request bound to this list's SpecId. Options can be set on it before calling
        ''' the request overload.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As WebAPI.DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataListLoadRequest
            Return WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As BusinessProcessJobScheduleListRow()
            ' Null or "" throws ArgumentException before any request exists. Whitespace-only IDs
            ' are not filtered.
            If String.IsNullOrEmpty(recordID) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            Dim request As WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' The request goes out unchanged, so a caller-built request must already carry
        ''' ContextRecordID.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataListLoadRequest) As BusinessProcessJobScheduleListRow()
            Return WebAPI.DataListServices.GetListRows(Of BusinessProcessJobScheduleListRow)(provider, BusinessProcessJobScheduleList._rowFactoryDelegate, request)
        End Function

    End Class

    ''' <summary>
    ''' Holds one job schedule row. Unlike the other rows here, its field names use mixed case with
    ''' underscores, and code that refers to them must match that spelling.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BusinessProcessJobScheduleListRow
        Private _Job_ID As System.Guid
        ''' <summary>
        ''' The schedule ID is an Integer, unlike the Guid job ID. It is read from position 1.
        ''' </summary>
        Private _Schedule_ID As Integer
        Private _Job_name As String
        Private _Schedule_enabled As Boolean
        Private _Frequency As String
        ''' <summary>
        ''' Nullable(Of Date), so the field can hold no value at all. Which raw values lead to that
        ''' is decided by DataListUtility.DataListStringValueToDate.
        ''' </summary>
        Private _Start_date As System.Nullable(Of Date)
        ''' <summary>
        ''' Start date and start time come from separate columns (positions 5 and 6) and are never
        ''' combined here. A full start moment has to be assembled by the caller.
        ''' </summary>
        Private _Start_time As HourMinute
        Private _End_date As System.Nullable(Of Date)
        ''' <summary>
        ''' The end date and end time follow the same split as the start: position 7 for the date
        ''' and 8 for the time.
        ''' </summary>
        Private _End_time As HourMinute
        Private _Date_added As System.Nullable(Of Date)
        ''' <summary>
        ''' Read from position 10, the last column. Like Date_added, it may hold no value.
        ''' </summary>
        Private _Date_changed As System.Nullable(Of Date)

        Public Property Job_ID() As System.Guid
            Get
                Return _Job_ID
            End Get
            Set(ByVal value As System.Guid)
                _Job_ID = value
            End Set
        End Property

        Public Property Schedule_ID() As Integer
            Get
                Return _Schedule_ID
            End Get
            Set(ByVal value As Integer)
                _Schedule_ID = value
            End Set
        End Property

        Public Property Job_name() As String
            Get
                Return _Job_name
            End Get
            Set(ByVal value As String)
                _Job_name = value
            End Set
        End Property

        Public Property Schedule_enabled() As Boolean
            Get
                Return _Schedule_enabled
            End Get
            Set(ByVal value As Boolean)
                _Schedule_enabled = value
            End Set
        End Property

        Public Property Frequency() As String
            Get
                Return _Frequency
            End Get
            Set(ByVal value As String)
                _Frequency = value
            End Set
        End Property

        Public Property Start_date() As System.Nullable(Of Date)
            Get
                Return _Start_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _Start_date = value
            End Set
        End Property

        Public Property Start_time() As HourMinute
            Get
                Return _Start_time
            End Get
            Set(ByVal value As HourMinute)
                _Start_time = value
            End Set
        End Property

        Public Property End_date() As System.Nullable(Of Date)
            Get
                Return _End_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _End_date = value
            End Set
        End Property

        Public Property End_time() As HourMinute
            Get
                Return _End_time
            End Get
            Set(ByVal value As HourMinute)
                _End_time = value
            End Set
        End Property

        Public Property Date_added() As System.Nullable(Of Date)
            Get
                Return _Date_added
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _Date_added = value
            End Set
        End Property

        Public Property Date_changed() As System.Nullable(Of Date)
            Get
                Return _Date_changed
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _Date_changed = value
            End Set
        End Property


        ''' <summary>
        ''' Leaves every field at its default value; the nullable dates start with no value.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The mapping is position 0 Job_ID, 1 Schedule_ID, 2 Job_name, 3 Schedule_enabled, 4
        ''' Frequency, 5 Start_date, 6 Start_time, 7 End_date, 8 End_time, 9 Date_added and 10
        ''' Date_changed. The array needs at least 11 elements, or reading index 10 raises
        ''' IndexOutOfRangeException.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            MyBase.New()
            ' Runs before any field is set, so if it throws, no partly filled row reaches the
            ' caller.
            WebAPI.DataListServices.ValidateDataListOutputColumnCount(10, dataListRowValues, BusinessProcessJobScheduleList.SpecId)
            Me._Job_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._Schedule_ID = DataListUtility.DataListStringValueToInt(dataListRowValues(1))
            Me._Job_name = dataListRowValues(2)
            Me._Schedule_enabled = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
            ' Frequency is kept as raw text; no parsing into a schedule type happens here.
            Me._Frequency = dataListRowValues(4)
            Me._Start_date = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
            ' Times go through DataListStringValueToHourMinute, so how their format is handled is
            ' decided by that converter.
            Me._Start_time = DataListUtility.DataListStringValueToHourMinute(dataListRowValues(6))
            Me._End_date = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
            Me._End_time = DataListUtility.DataListStringValueToHourMinute(dataListRowValues(8))
            Me._Date_added = DataListUtility.DataListStringValueToDate(dataListRowValues(9))
            Me._Date_changed = DataListUtility.DataListStringValueToDate(dataListRowValues(10))

        End Sub

    End Class

End Namespace
