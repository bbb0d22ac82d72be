Namespace DataLists.TopLevel

''' <summary>
''' Entry point for newly available business processes. It has shared members only, and SpecId
''' selects the list.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class NewBusinessProcessesList

    ''' <summary>
    ''' The ID (Guid) of the Spec associated with this DataList.
    ''' </summary>
    Public Shared ReadOnly Property SpecId As Guid = New Guid("090a838c-86b4-4df4-b954-c07f7cd6bc9c")

    ''' <summary>
    ''' Created once per type and reused for every row that GetListRows builds.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of NewBusinessProcessesListRow) = AddressOf CreateListRow

    Private Shared Function CreateListRow(ByVal rowValues() As String) As NewBusinessProcessesListRow
        Return New NewBusinessProcessesListRow(rowValues)
    End Function

    ''' <summary>
    ''' Creates a request that can used to request the NewBusinessProcessesList DataList rows.
    ''' </summary>
    ''' <param name="provider">An instance of an <see cref="Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" />.</param>
    Public Shared Function CreateRequest(provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
        Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Loads the data for the DataList and returns the rows.
    ''' </summary>
    ''' <param name="provider">An instance of an <see cref="Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" />.</param>
    ''' <param name="filter">A <see cref="NewBusinessProcessesListFilterData" />.</param>
    Public Shared Function GetRows(provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As NewBusinessProcessesListFilterData) As NewBusinessProcessesListRow()
        ' If filter is Nothing, Parameters stays as CreateRequest left it. The filter's builder
        ' can also hand back Nothing.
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
    Public Shared Function GetRows(provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As NewBusinessProcessesListRow()
        ' Use this overload to change the request from CreateRequest before it is sent.
        Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of NewBusinessProcessesListRow)(provider, _rowFactoryDelegate, request)
    End Function

    ''' <summary>
    ''' The class has shared members only.
    ''' </summary>
    Private Sub New()
        ' disallow creating instances of this class
    End Sub


End Class

''' <summary>
''' One business process. ID becomes a Guid, DATEADDED a Date? and INSTALLED a Boolean. The other
''' columns keep the service's text.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Global.System.SerializableAttribute()> _
Public NotInheritable Class NewBusinessProcessesListRow

    ''' <summary>
    ''' ID
    ''' </summary>
    Public Property ID As Guid
    ''' <summary>
    ''' NAME
    ''' </summary>
    Public Property NAME As String
    ''' <summary>
    ''' DESCRIPTION
    ''' </summary>
    Public Property DESCRIPTION As String
    ''' <summary>
    ''' AUTHOR
    ''' </summary>
    Public Property AUTHOR As String
    ''' <summary>
    ''' RECORDTYPE
    ''' </summary>
    Public Property RECORDTYPE As String
    ''' <summary>
    ''' DATEADDED
    ''' </summary>
    Public Property DATEADDED As Date?
    ''' <summary>
    ''' INSTALLED
    ''' </summary>
    Public Property INSTALLED As Boolean

    ''' <summary>
    ''' Lets callers create empty rows. The array constructor is Friend, so service values are
    ''' parsed only inside this assembly.
    ''' </summary>
    Public Sub New()
    End Sub

    Friend Sub New(ByVal dataListRowValues() As String)
        ' Indices 0 through 6 are read, so at least 7 values are needed. The check runs before any
        ' value is converted.
        Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, NewBusinessProcessesList.SpecId)
        _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        _NAME = dataListRowValues(1)
        _DESCRIPTION = dataListRowValues(2)
        _AUTHOR = dataListRowValues(3)
        _RECORDTYPE = dataListRowValues(4)
        _DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
        _INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
    End Sub


End Class

End Namespace
