' Loads a data list of job schedules through the web service and converts each string row into a
' typed schedule row. Those rows hold Guid, Int32, Boolean, nullable date and HourMinute values.
' CreateRequest ties a request to SpecId, and the filter overload of GetRows stores the filter's
' DataFormItem in request.Parameters before calling the request overload. That overload passes the
' shared factory delegate to DataListServices.GetListRows, which reaches the Friend row
' constructor through CreateListRow. The filter has a single optional BusinessProcessID.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebApiClient
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
  ''' <summary>
  ''' Apart from the Private constructor, which prevents instances, every member is Shared, so the
  ''' class is used only through its type name.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class BusinessProcessJobScheduleAllSchedulesList
    ''' <summary>
    ''' The same identifier is used to create requests and by the row constructor to validate the
    ''' column count of each row.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return BusinessProcessJobScheduleAllSchedulesList._specId
      End Get
    End Property
    ''' <summary>
    ''' Has the DataListRowFactoryDelegate signature, so GetListRows can turn each string array it
    ''' receives into one schedule row.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As System.String()) As BusinessProcessJobScheduleAllSchedulesListRow
      Return New BusinessProcessJobScheduleAllSchedulesListRow(rowValues)
    End Function
    ''' <summary>
    ''' Initializes a default request object for the data list
    ''' </summary>
    ''' <param name="provider">A <see cref="DorveTecWebServiceProvider"/>.</param>
    ''' <returns>A DataListLoadRequest object. This object can be further modified by the developer to specify list parameters or optional columns.</returns>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return DataListServices.CreateDataListLoadRequest(provider, BusinessProcessJobScheduleAllSchedulesList.SpecId)
    End Function
    ''' <summary>
    ''' Loads all of the rows for the list based on the parameters specified in the filter data object.
    ''' </summary>
    ''' <param name="provider">A <see cref="DorveTecWebServiceProvider"/>.</param>
    ''' <returns>An array of BusinessProcessJobScheduleAllSchedulesListRow objects.</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As BusinessProcessJobScheduleAllSchedulesListFilterData) As BusinessProcessJobScheduleAllSchedulesListRow()
      ' Starts from the default request, so anything CreateRequest sets is kept unless the filter
      ' replaces Parameters.
      Dim request As ServiceProxy.DataListLoadRequest = BusinessProcessJobScheduleAllSchedulesList.CreateRequest(provider)
      ' A Nothing filter leaves Parameters untouched. A filter whose item holds no values assigns
      ' Nothing, because BuildDataFormItemForFilter returns Nothing in that case.
      If filter IsNot Nothing Then
        request.Parameters = filter.BuildDataFormItemForFilter()
      End If
      Return BusinessProcessJobScheduleAllSchedulesList.GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Loads all of the rows for the list based on the request options specified.
    ''' </summary>
    ''' <returns>An array of BusinessProcessJobScheduleAllSchedulesListRow objects.</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As BusinessProcessJobScheduleAllSchedulesListRow()
      ' Callers that need optional columns can adjust the request from CreateRequest and call this
      ' overload directly.
      Return DataListServices.GetListRows(Of BusinessProcessJobScheduleAllSchedulesListRow)(provider, _rowFactoryDelegate, request)
    End Function
    Private Sub New()
      MyBase.New
    End Sub
    Private Shared ReadOnly _specId As System.Guid
    ''' <summary>
    ''' Created once for the type and reused by every GetRows call.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of BusinessProcessJobScheduleAllSchedulesListRow) = AddressOf CreateListRow
  End Class
  ''' <summary>
  ''' Represents a row in the DataList.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <Global.System.SerializableAttribute()>
  Public NotInheritable Class BusinessProcessJobScheduleAllSchedulesListRow
    ''' <summary>
    ''' Job_ID is a Guid and Schedule_ID an Int32, so a row holds two differently typed identifiers
    ''' taken from positions 0 and 1.
    ''' </summary>
    Private _Job_ID As System.Guid
    Private _Schedule_ID As System.Int32
    Private _Business_process As System.String
    Private _Parameter_set As System.String
    Private _Job_name As System.String
    Private _Schedule_enabled As System.Boolean
    Private _Frequency As System.String
    ''' <summary>
    ''' Under Option Strict On, the result of DataListUtility.DataListStringValueToDate is stored
    ''' directly, so these fields must stay assignable from that method's return type.
    ''' </summary>
    Private _Start_date As System.Nullable(Of System.DateTime)
    ''' <summary>
    ''' Times are kept in their own HourMinute fields, apart from the dates. Start date and start
    ''' time come from different columns (7 and 8), and nothing here combines them.
    ''' </summary>
    Private _Start_time As HourMinute
    Private _End_date As System.Nullable(Of System.DateTime)
    Private _End_time As HourMinute
    Private _Date_added As System.Nullable(Of System.DateTime)
    Private _Date_changed As System.Nullable(Of System.DateTime)
    Public Property Job_ID() As System.Guid
      Get
        Return _Job_ID
      End Get
      Set(ByVal value As System.Guid)
        _Job_ID = value
      End Set
    End Property
    Public Property Schedule_ID() As System.Int32
      Get
        Return _Schedule_ID
      End Get
      Set(ByVal value As System.Int32)
        _Schedule_ID = value
      End Set
    End Property
    Public Property Business_process() As System.String
      Get
        Return _Business_process
      End Get
      Set(ByVal value As System.String)
        _Business_process = value
      End Set
    End Property
    Public Property Parameter_set() As System.String
      Get
        Return _Parameter_set
      End Get
      Set(ByVal value As System.String)
        _Parameter_set = value
      End Set
    End Property
    Public Property Job_name() As System.String
      Get
        Return _Job_name
      End Get
      Set(ByVal value As System.String)
        _Job_name = value
      End Set
    End Property
    Public Property Schedule_enabled() As System.Boolean
      Get
        Return _Schedule_enabled
      End Get
      Set(ByVal value As System.Boolean)
        _Schedule_enabled = value
      End Set
    End Property
    Public Property Frequency() As System.String
      Get
        Return _Frequency
      End Get
      Set(ByVal value As System.String)
        _Frequency = value
      End Set
    End Property
    Public Property Start_date() As System.Nullable(Of System.DateTime)
      Get
        Return _Start_date
      End Get
      Set(ByVal value As System.Nullable(Of System.DateTime))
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
    Public Property End_date() As System.Nullable(Of System.DateTime)
      Get
        Return _End_date
      End Get
      Set(ByVal value As System.Nullable(Of System.DateTime))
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
    Public Property Date_added() As System.Nullable(Of System.DateTime)
      Get
        Return _Date_added
      End Get
      Set(ByVal value As System.Nullable(Of System.DateTime))
        _Date_added = value
      End Set
    End Property
    Public Property Date_changed() As System.Nullable(Of System.DateTime)
      Get
        Return _Date_changed
      End Get
      Set(ByVal value As System.Nullable(Of System.DateTime))
        _Date_changed = value
      End Set
    End Property
    ''' <summary>
    ''' Leaves the Nullable dates without values, Schedule_enabled False, Schedule_ID 0, and both
    ''' times at the default of HourMinute.
    ''' </summary>
    Public Sub New()
      MyBase.New
    End Sub
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New
      ' Validation runs before any index is read. The assignments below read positions 0 through
      ' 12, so the array must hold at least 13 entries or indexing throws
      ' IndexOutOfRangeException.
      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(12, dataListRowValues, BusinessProcessJobScheduleAllSchedulesList.SpecId)
      ' Column 0 is parsed as a Guid and column 1 as an Int32; a text value in column 1 that
      ' DataListUtility cannot parse ends up in its behaviour, not here.
      Me._Job_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me._Schedule_ID = DataListUtility.DataListStringValueToInt(dataListRowValues(1))
      ' Business process, parameter set and job name are stored as received strings, with no
      ' trimming or conversion.
      Me._Business_process = dataListRowValues(2)
      Me._Parameter_set = dataListRowValues(3)
      Me._Job_name = dataListRowValues(4)
      ' Schedule_enabled is converted with DataListStringValueToBool, while Frequency just below
      ' is kept as text.
      Me._Schedule_enabled = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
      Me._Frequency = dataListRowValues(6)
      ' Columns 7 to 12 alternate date, time, date, time, then two dates. Swapping any two of them
      ' would send a time string to a date converter or the reverse.
      Me._Start_date = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
      Me._Start_time = DataListUtility.DataListStringValueToHourMinute(dataListRowValues(8))
      Me._End_date = DataListUtility.DataListStringValueToDate(dataListRowValues(9))
      Me._End_time = DataListUtility.DataListStringValueToHourMinute(dataListRowValues(10))
      ' The last two positions, 11 and 12, hold the added and changed dates, converted the same
      ' way as the start and end dates.
      Me._Date_added = DataListUtility.DataListStringValueToDate(dataListRowValues(11))
      Me._Date_changed = DataListUtility.DataListStringValueToDate(dataListRowValues(12))
    End Sub
  End Class
  ''' <summary>
  ''' Represents the filter data used to populate a list
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <Global.System.SerializableAttribute()>
  Public NotInheritable Class BusinessProcessJobScheduleAllSchedulesListFilterData
    ''' <summary>
    ''' Nullable so an unset BusinessProcessID boxes to Nothing rather than to a Guid value.
    ''' </summary>
    Private _BusinessProcessID As System.Nullable(Of System.Guid)
    Public Property BusinessProcessID() As System.Nullable(Of System.Guid)
      Get
        Return _BusinessProcessID
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        _BusinessProcessID = value
      End Set
    End Property
    ''' <summary>
    ''' Marks the constructor as non-user code, so the debugger steps over it by default.
    ''' </summary>
    <DebuggerNonUserCodeAttribute()>
    Public Sub New()
      MyBase.New
    End Sub
    ''' <summary>
    ''' The single setting is boxed and passed to SetValueIfNotNull under the key BusinessProcessID.
    ''' With the property unset, the boxed value is Nothing, and when the item holds no values
    ''' Nothing is returned, leaving the request from GetRows with no parameters.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim copy As DataFormItem = New DataFormItem
      Dim filterValue As Object = Nothing
      filterValue = Me.BusinessProcessID
      copy.SetValueIfNotNull("BusinessProcessID", filterValue)
      If ((copy.Values Is Nothing) _
                  OrElse (copy.Values.Count = 0)) Then
        Return Nothing
      End If
      Return copy
    End Function
  End Class
End Namespace
