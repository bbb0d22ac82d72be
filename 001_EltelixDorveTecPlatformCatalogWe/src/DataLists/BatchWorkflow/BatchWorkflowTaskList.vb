' Loads the tasks of one batch workflow record and turns each raw row into a
' BatchWorkflowTaskListRow holding an ID, a task name and the name of the next state. GetRows with
' a record ID rejects a null or empty ID, builds a request with CreateRequest, sets
' ContextRecordID and delegates to the request overload. That overload passes the request and the
' shared row factory to DataListServices.GetListRows.
Option Strict Off
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.BatchWorkflow
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowTaskList
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("{30a6f6eb-54a8-4515-a570-7f390818f13f}")
        ''' <summary>
        ''' A single shared delegate instance that routes GetListRows to the Friend row constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As WebAPI.DataListRowFactoryDelegate(Of BatchWorkflowTaskListRow) = AddressOf CreateListRow

        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return BatchWorkflowTaskList._specId
            End Get
        End Property

        Private Shared Function CreateListRow(ByVal rowValues As String()) As BatchWorkflowTaskListRow
            Return New BatchWorkflowTaskListRow(rowValues)
        End Function

        ''' <summary>
        ''' Returns a request bound to SpecId for callers that want to set options before loading.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As WebAPI.DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataListLoadRequest
            Return WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As BatchWorkflowTaskListRow()
            ' A null or empty ID throws ArgumentException and nothing is sent to the service.
            If String.IsNullOrEmpty(recordID) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            Dim request As WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Sends the request as it is; ContextRecordID is only filled in for callers who use the
        ''' record ID overload.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataListLoadRequest) As BatchWorkflowTaskListRow()
            Return WebAPI.DataListServices.GetListRows(Of BatchWorkflowTaskListRow)(provider, BatchWorkflowTaskList._rowFactoryDelegate, request)
        End Function

    End Class

    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowTaskListRow
        Private _ID As System.Guid
        Private _NAME As String
        Private _NEXTSTATENAME As String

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

        Public Property NEXTSTATENAME() As String
            Get
                Return _NEXTSTATENAME
            End Get
            Set(ByVal value As String)
                _NEXTSTATENAME = value
            End Set
        End Property


        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The mapping is position 0 ID, 1 NAME and 2 NEXTSTATENAME. The array needs at least 3
        ''' elements, or reading index 2 raises IndexOutOfRangeException.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            MyBase.New()
            ' Checked before any assignment, so a failure leaves no row.
            WebAPI.DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, BatchWorkflowTaskList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._NAME = dataListRowValues(1)
            Me._NEXTSTATENAME = dataListRowValues(2)
        End Sub

    End Class

End Namespace
