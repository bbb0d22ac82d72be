Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.WorkflowInstanceInfo

    ''' <summary>
    ''' Wrapper for the workflow log of one workflow instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowLogList

        ''' <summary>
        ''' Fixed spec id for this list. Every request built here is bound to it, and the row
        ''' constructor passes it to the column check, so changing it redirects both the request and
        ''' the row parsing.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("795797cd-7aa8-4cfe-a796-4192cdcb6fab")

        ''' <summary>
        ''' Created once from CreateListRow, so every call to the request overload of GetRows hands
        ''' the list service the same delegate for turning each row's string values into a
        ''' WorkflowLogListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of WorkflowLogListRow) = AddressOf CreateListRow

        ''' <summary>
        ''' The private constructor means nothing can create this class, so callers only use its
        ''' shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Hands the raw string values of one row to the Friend row constructor, which does all the
        ''' parsing.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues() As String) As WorkflowLogListRow
            Return New WorkflowLogListRow(rowValues)
        End Function

        ''' <summary>
        ''' Returns a new request already bound to SpecId. A caller can adjust it and pass it to the
        ''' request overload of GetRows.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Nothing and "" are rejected with ArgumentException before any request exists. The record
        ''' id and the optional filter are then copied onto a new request, and the request overload
        ''' does the load. With a filter whose two dates are both unset, Parameters is assigned
        ''' whatever BuildDataFormItemForFilter returns for an empty item.
        ''' </summary>
        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As WorkflowLogListFilterData) As WorkflowLogListRow()
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = WorkflowLogList.CreateRequest(provider)
            request.ContextRecordID = recordID
            ' Parameters are set only when a filter object is given.
            If (filter IsNot Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return WorkflowLogList.GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Both overloads end here, passing the shared row factory so the list service can build
        ''' WorkflowLogListRow objects from the returned values.
        ''' </summary>
        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As WorkflowLogListRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of WorkflowLogListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    ''' <summary>
    ''' One row of the workflow log list. It carries only the Guid read from the row's first value.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowLogListRow

        Private _ID As System.Guid

        ''' <summary>
        ''' Parameterless constructor, which leaves ID at Guid.Empty.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' The row is checked against this list's spec before it is indexed. The ID is then
            ' read from index 0, so a row must hold at least one value.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(0, dataListRowValues, WorkflowLogList.SpecId)
            _ID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        End Sub

        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get
            Set
                _ID = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Serializable()> _
    Public NotInheritable Class WorkflowLogListFilterData

        ''' <summary>
        ''' Both bounds are Nullable, so an unset bound can be told apart from a set one and kept
        ''' out of the request.
        ''' </summary>
        Private _STARTDATE As System.Nullable(Of System.DateTimeOffset)
        Private _ENDDATE As System.Nullable(Of System.DateTimeOffset)

        Public Property STARTDATE() As System.Nullable(Of System.DateTimeOffset)
            Get
                Return Me._STARTDATE
            End Get
            Set
                Me._STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE() As System.Nullable(Of System.DateTimeOffset)
            Get
                Return Me._ENDDATE
            End Get
            Set
                Me._ENDDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Builds the form item sent as request parameters. It returns Nothing, not an empty item,
        ''' when no filter value was set.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim filter As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            ' Assigning a Nullable to Object boxes it. An unset date becomes Nothing and a set one
            ' becomes a DateTimeOffset, and SetValueIfNotNull receives that value. The one
            ' objValue variable is reused for each field in turn.
            objValue = Me.STARTDATE
            filter.SetValueIfNotNull("STARTDATE", objValue)
            objValue = Me.ENDDATE
            filter.SetValueIfNotNull("ENDDATE", objValue)
            ' An empty item becomes Nothing, so the server sees no filter rather than an empty one.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If
            Return filter
        End Function

    End Class
End Namespace
