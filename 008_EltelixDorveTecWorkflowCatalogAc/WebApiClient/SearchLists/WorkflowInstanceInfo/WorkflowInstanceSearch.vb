Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.WorkflowInstanceInfo

    ''' <summary>
    ''' Shared helpers that run the workflow instance search and return the IDs of the matching records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInstanceSearch

        ''' <summary>
        ''' Spec id that CreateRequest puts on each search request; it selects which search list the
        ''' server loads, and both GetIDs overloads reach it only through CreateRequest.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("d27ef8cd-4313-471a-9351-857dc0203fb2")

        ''' <summary>
        ''' Being the only constructor, this private one stops outside code from creating instances;
        ''' callers work through the shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Creates a search request with no filter.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest
            ' Each call returns a separate request with no filter, so a caller can set Filter or
            ' other fields on it and pass it to the request overload of GetIDs.
            Return Eltelix.DorveTec.WebAPI.SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
        End Function

        Public Overloads Shared Function GetIDs(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As WorkflowInstanceSearchFilterData) As String()
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = WorkflowInstanceSearch.CreateRequest(provider)
            ' A Nothing filter leaves the request unfiltered.
            If Not filter Is Nothing Then
                ' This can still assign Nothing: if every property of filter is unset,
                ' BuildDataFormItemForFilter returns Nothing, and the search runs as if no filter
                ' had been given.
                request.Filter = filter.BuildDataFormItemForFilter()
            End If
            Return WorkflowInstanceSearch.GetIDs(provider, request)
        End Function

        ''' <summary>
        ''' Takes a request the caller built, which allows changes to the request beyond what the
        ''' filter data class exposes; the matching IDs come back as strings.
        ''' </summary>
        Public Overloads Shared Function GetIDs(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest) As String()
            Return Eltelix.DorveTec.WebAPI.SearchListServices.GetSearchResultIDs(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Search criteria for WorkflowInstanceSearch. A property left at Nothing adds no filter field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Serializable()> _
    Public NotInheritable Class WorkflowInstanceSearchFilterData

        Private _LOOKUPID As String
        ''' <summary>
        ''' Nullable so that an unset catalog id adds no filter field instead of being sent as an
        ''' empty Guid.
        ''' </summary>
        Private _BBWORKFLOWCATALOGID As System.Nullable(Of System.Guid)
        ''' <summary>
        ''' The two dates are independent; either can be set alone, and each adds a field only when
        ''' it holds a value.
        ''' </summary>
        Private _STARTEDAFTERDATE As System.Nullable(Of Date)
        Private _STARTEDBEFOREDATE As System.Nullable(Of Date)
        ''' <summary>
        ''' Three states: Nothing adds no field, while True and False each put a value into the
        ''' filter.
        ''' </summary>
        Private _ONLYRUNNING As System.Nullable(Of Boolean)

        Public Property LOOKUPID() As String
            Get
                Return Me._LOOKUPID
            End Get
            Set
                Me._LOOKUPID = value
            End Set
        End Property

        Public Property BBWORKFLOWCATALOGID() As System.Nullable(Of System.Guid)
            Get
                Return Me._BBWORKFLOWCATALOGID
            End Get
            Set
                Me._BBWORKFLOWCATALOGID = value
            End Set
        End Property

        Public Property STARTEDAFTERDATE() As System.Nullable(Of Date)
            Get
                Return Me._STARTEDAFTERDATE
            End Get
            Set
                Me._STARTEDAFTERDATE = value
            End Set
        End Property

        Public Property STARTEDBEFOREDATE() As System.Nullable(Of Date)
            Get
                Return Me._STARTEDBEFOREDATE
            End Get
            Set
                Me._STARTEDBEFOREDATE = value
            End Set
        End Property

        Public Property ONLYRUNNING() As System.Nullable(Of Boolean)
            Get
                Return Me._ONLYRUNNING
            End Get
            Set
                Me._ONLYRUNNING = value
            End Set
        End Property

        ''' <summary>
        ''' Each property goes into one DataFormItem under a key spelled like the property, so
        ''' renaming a property does not change the key string; the two must be kept in step by
        ''' hand.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim filter As DataFormItem = New DataFormItem
            ' Reused for every property; assigning a Nullable with no value to Object gives
            ' Nothing, which is how unset Nullable properties reach SetValueIfNotNull as Nothing.
            Dim objValue As Object = Nothing
            objValue = Me.LOOKUPID
            filter.SetValueIfNotNull("LOOKUPID", objValue)
            objValue = Me.BBWORKFLOWCATALOGID
            filter.SetValueIfNotNull("BBWORKFLOWCATALOGID", objValue)
            objValue = Me.STARTEDAFTERDATE
            filter.SetValueIfNotNull("STARTEDAFTERDATE", objValue)
            objValue = Me.STARTEDBEFOREDATE
            filter.SetValueIfNotNull("STARTEDBEFOREDATE", objValue)
            objValue = Me.ONLYRUNNING
            ' Trace: with only ONLYRUNNING set to False and every other property left at Nothing,
            ' only ONLYRUNNING is non-Nothing, so the filter holds a single value and is returned
            ' rather than Nothing.
            filter.SetValueIfNotNull("ONLYRUNNING", objValue)
            ' An empty item becomes Nothing, so the server sees no filter rather than an empty one.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If
            Return filter
        End Function
    End Class
End Namespace
