Namespace DataLists.TopLevel

''' <summary>
''' Entry point for the save history of KPI instance values. It follows the KPIInstanceList pattern,
''' and only SpecId and the row type differ.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class KPIInstanceValueSaveStatusList

    ''' <summary>
    ''' The ID (Guid) of the Spec associated with this DataList.
    ''' </summary>
    Public Shared ReadOnly Property SpecId As Guid = New Guid("9d9da1b3-6abd-4404-aadc-4eb38a8fff86")

    ''' <summary>
    ''' Created once per type and reused for every row that GetListRows builds.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of KPIInstanceValueSaveStatusListRow) = AddressOf CreateListRow

    Private Shared Function CreateListRow(ByVal rowValues() As String) As KPIInstanceValueSaveStatusListRow
        Return New KPIInstanceValueSaveStatusListRow(rowValues)
    End Function

    ''' <summary>
    ''' Creates a request that can used to request the KPIInstanceValueSaveStatusList DataList rows.
    ''' </summary>
    ''' <param name="provider">An instance of an <see cref="Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" />.</param>
    Public Shared Function CreateRequest(provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
        Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Loads the data for the DataList and returns the rows.
    ''' </summary>
    ''' <param name="provider">An instance of an <see cref="Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" />.</param>
    ''' <param name="filter">A <see cref="KPIInstanceValueSaveStatusListFilterData" />.</param>
    Public Shared Function GetRows(provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As KPIInstanceValueSaveStatusListFilterData) As KPIInstanceValueSaveStatusListRow()
        ' If filter is Nothing, no StatusCode is set. Through this overload, that is the way to
        ' send the request with no StatusCode.
        Dim request = CreateRequest(provider)
        If filter IsNot Nothing Then
            request.Parameters = filter.BuildDataFormItemForFilter
        End If
        Return GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Loads the data for the DataList and returns the rows.
    ''' </summary>
    ''' <param name="provider">An instance of an <see cref="Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" />.</param>
    ''' <param name="request">A <see cref="Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest" />.</param>
    Public Shared Function GetRows(provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As KPIInstanceValueSaveStatusListRow()
        ' Use this overload to change the request from CreateRequest before it is sent.
        Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of KPIInstanceValueSaveStatusListRow)(provider, _rowFactoryDelegate, request)
    End Function

    ''' <summary>
    ''' The class has shared members only.
    ''' </summary>
    Private Sub New()
        ' disallow creating instances of this class
    End Sub


End Class

''' <summary>
''' One run of the value-save process. Only ID, Started and Ended are converted. Duration, the
''' counts and the Enable and Completed flags stay as the service's text, so callers parse them if
''' they need numbers or Booleans.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Global.System.SerializableAttribute()> _
Public NotInheritable Class KPIInstanceValueSaveStatusListRow

    ''' <summary>
    ''' ID
    ''' </summary>
    Public Property ID As Guid
    ''' <summary>
    ''' Process_name
    ''' </summary>
    Public Property Process_name As String
    ''' <summary>
    ''' Status
    ''' </summary>
    Public Property Status As String
    ''' <summary>
    ''' Status_message
    ''' </summary>
    Public Property Status_message As String
    ''' <summary>
    ''' Started_by
    ''' </summary>
    Public Property Started_by As String
    ''' <summary>
    ''' Started
    ''' </summary>
    Public Property Started As Date?
    ''' <summary>
    ''' Ended
    ''' </summary>
    Public Property Ended As Date?
    ''' <summary>
    ''' Duration
    ''' </summary>
    Public Property Duration As String
    ''' <summary>
    ''' Number_of_records_processed
    ''' </summary>
    Public Property Number_of_records_processed As String
    ''' <summary>
    ''' Number_of_exception_records
    ''' </summary>
    Public Property Number_of_exception_records As String
    ''' <summary>
    ''' Total_count
    ''' </summary>
    Public Property Total_count As String
    ''' <summary>
    ''' Server_name
    ''' </summary>
    Public Property Server_name As String
    ''' <summary>
    ''' ImageKey
    ''' </summary>
    Public Property ImageKey As String
    ''' <summary>
    ''' Completed
    ''' </summary>
    Public Property Completed As String
    ''' <summary>
    ''' EnableDownload
    ''' </summary>
    Public Property EnableDownload As String
    ''' <summary>
    ''' EnableLetterMailMerge
    ''' </summary>
    Public Property EnableLetterMailMerge As String
    ''' <summary>
    ''' EnableLabelMailMerge
    ''' </summary>
    Public Property EnableLabelMailMerge As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Builds a row from the raw values. The array constructor is Friend, so service values are
    ''' parsed only inside this assembly.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues() As String)
        ' Indices 0 through 16 are read, so at least 17 values are needed.
        Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(16, dataListRowValues, KPIInstanceValueSaveStatusList.SpecId)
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
        _EnableLetterMailMerge = dataListRowValues(15)
        _EnableLabelMailMerge = dataListRowValues(16)
    End Sub


End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Global.System.SerializableAttribute()> _
Public NotInheritable Class KPIInstanceValueSaveStatusListFilterData

    ''' <summary>
    ''' Keep the assigned numbers, because the boxed member is what goes into the request.
    ''' </summary>
    Public Enum StatusCodeVALUES
        ''' <summary>
        ''' Completed
        ''' </summary>
        Completed = 0
        ''' <summary>
        ''' Running
        ''' </summary>
        Running = 1
        ''' <summary>
        ''' Did_Not_Finish
        ''' </summary>
        Did_Not_Finish = 2
    End Enum

    '''<summary>
    '''StatusCode
    '''</summary>
    Public Property StatusCode As StatusCodeVALUES

    ''' <summary>
    ''' StatusCode is a non-nullable enum, so it always reaches SetValueIfNotNull with a value. A
    ''' new filter asks for Completed (0), not for every status.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim returnValue As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim fieldValue As Object = Nothing
        fieldValue = StatusCode
        returnValue.SetValueIfNotNull("StatusCode", fieldValue)
        ' The Nothing test comes before Count, as in the other filters.
        If returnValue.Values Is Nothing OrElse returnValue.Values.Count = 0 Then
            Return Nothing
        End If
        Return returnValue
    End Function
End Class

End Namespace
