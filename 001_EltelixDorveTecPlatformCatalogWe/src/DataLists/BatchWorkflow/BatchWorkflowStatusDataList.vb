' Fetches the workflow statuses attached to one record and turns each raw string row into a
' BatchWorkflowStatusDataListRow. GetRows with a record ID rejects a null or empty ID, builds a
' request through CreateRequest, sets ContextRecordID and delegates to the request overload. That
' overload hands the request and the shared row factory to DataListServices.GetListRows. The
' factory calls the Friend row constructor, which checks the column count against this list's
' SpecId and then converts positions 0 to 6 into typed fields.
Option Strict Off
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.BatchWorkflow
    ''' <summary>
    ''' Holds only shared members; the private constructor below prevents instances.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowStatusDataList
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("{da85f835-0823-4dad-b5c3-890df11a5439}")
        ''' <summary>
        ''' A single delegate instance shared by every call. It is the bridge from GetListRows to
        ''' the Friend row constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As WebAPI.DataListRowFactoryDelegate(Of BatchWorkflowStatusDataListRow) = AddressOf CreateListRow

        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return BatchWorkflowStatusDataList._specId
            End Get
        End Property

        Private Shared Function CreateListRow(ByVal rowValues As String()) As BatchWorkflowStatusDataListRow
            Return New BatchWorkflowStatusDataListRow(rowValues)
        End Function

        ''' <summary>
        ''' Returns a request bound to this list's SpecId. Callers that need more than a record ID
        ''' can set extra options on it and then call the request overload of GetRows.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As WebAPI.DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataListLoadRequest
            Return WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As BatchWorkflowStatusDataListRow()
            ' Null or "" throws ArgumentException before any service call. Whitespace-only IDs are
            ' not caught here.
            If String.IsNullOrEmpty(recordID) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            Dim request As WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' The request overload does not fill this in, so custom requests must set
            ' ContextRecordID themselves.
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Passes the request on unchanged, so whatever the caller set on it reaches the service as
        ''' it is.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataListLoadRequest) As BatchWorkflowStatusDataListRow()
            Return WebAPI.DataListServices.GetListRows(Of BatchWorkflowStatusDataListRow)(provider, BatchWorkflowStatusDataList._rowFactoryDelegate, request)
        End Function

    End Class

    ''' <summary>
    ''' Holds one status row. Its columns match those of BatchWorkflowStateListRow, minus TASKLIST,
    ''' but in a different order, so the mapping from one cannot be copied to the other.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowStatusDataListRow
        Private _ID As System.Guid
        Private _NAME As String
        Private _ISINITIALSTATE As Boolean
        Private _ALLOWEDIT As Boolean
        Private _ALLOWCOMMIT As Boolean
        Private _ENFORCETOTALMATCHING As Boolean
        ''' <summary>
        ''' A Byte holds only 0 to 255. It is read from position 6, the last position this row uses.
        ''' </summary>
        Private _OVERDUEIN As Byte

        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As System.Guid)
                _ID = value
            End Set
        End Property

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        Public Property ISINITIALSTATE() As Boolean
            Get
                Return _ISINITIALSTATE
            End Get
            Set(ByVal value As Boolean)
                _ISINITIALSTATE = value
            End Set
        End Property

        Public Property ALLOWEDIT() As Boolean
            Get
                Return _ALLOWEDIT
            End Get
            Set(ByVal value As Boolean)
                _ALLOWEDIT = value
            End Set
        End Property

        Public Property ALLOWCOMMIT() As Boolean
            Get
                Return _ALLOWCOMMIT
            End Get
            Set(ByVal value As Boolean)
                _ALLOWCOMMIT = value
            End Set
        End Property

        Public Property ENFORCETOTALMATCHING() As Boolean
            Get
                Return _ENFORCETOTALMATCHING
            End Get
            Set(ByVal value As Boolean)
                _ENFORCETOTALMATCHING = value
            End Set
        End Property

        Public Property OVERDUEIN() As Byte
            Get
                Return _OVERDUEIN
            End Get
            Set(ByVal value As Byte)
                _OVERDUEIN = value
            End Set
        End Property


        ''' <summary>
        ''' Leaves all fields at their defaults, for rows built by hand.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The mapping is position 0 ID, 1 NAME, 2 ISINITIALSTATE, 3 ALLOWEDIT, 4 ALLOWCOMMIT, 5
        ''' ENFORCETOTALMATCHING and 6 OVERDUEIN. The array needs at least 7 elements, or reading
        ''' index 6 raises IndexOutOfRangeException.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            MyBase.New()
            ' Called before any field is assigned, so if it throws, no row is produced.
            WebAPI.DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, BatchWorkflowStatusDataList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._NAME = dataListRowValues(1)
            ' The four flags go through DataListUtility.DataListStringValueToBool, so how an empty
            ' or unexpected value is treated is decided there.
            Me._ISINITIALSTATE = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
            Me._ALLOWEDIT = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
            Me._ALLOWCOMMIT = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
            Me._ENFORCETOTALMATCHING = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
            Me._OVERDUEIN = DataListUtility.DataListStringValueToByte(dataListRowValues(6))
        End Sub

    End Class

End Namespace
