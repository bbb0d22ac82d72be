' Retrieves the workflow steps for one record and turns each raw row into a
' BatchWorkflowStepsDataListRow with an ID and three text columns. GetRows with a record ID guards
' against a null or empty ID, then builds a request with CreateRequest, sets ContextRecordID and
' calls the request overload. That overload hands the request and the shared row factory to
' DataListServices.GetListRows. The factory calls the Friend row constructor.
Option Strict Off
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.BatchWorkflow
    ''' <summary>
    ''' Holds only shared members, with a private constructor so no instance is made.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowStepsDataList
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("{b6c40d9e-e5be-421e-80d4-e64135ec6ce5}")
        ''' <summary>
        ''' Created once and reused by every GetRows call. It lets GetListRows reach the Friend row
        ''' constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As WebAPI.DataListRowFactoryDelegate(Of BatchWorkflowStepsDataListRow) = AddressOf CreateListRow

        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return BatchWorkflowStepsDataList._specId
            End Get
        End Property

        Private Shared Function CreateListRow(ByVal rowValues As String()) As BatchWorkflowStepsDataListRow
            Return New BatchWorkflowStepsDataListRow(rowValues)
        End Function

        ''' <summary>
        ''' Returns a request tied to this list's SpecId. Callers may set more options on it before
        ''' calling the request overload.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As WebAPI.DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataListLoadRequest
            Return WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As BatchWorkflowStepsDataListRow()
            ' Null or "" throws ArgumentException with no request sent. A value of spaces only
            ' still goes through.
            If String.IsNullOrEmpty(recordID) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            Dim request As WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Does not check ContextRecordID, so a request built by the caller is sent exactly as
        ''' configured.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataListLoadRequest) As BatchWorkflowStepsDataListRow()
            Return WebAPI.DataListServices.GetListRows(Of BatchWorkflowStepsDataListRow)(provider, BatchWorkflowStepsDataList._rowFactoryDelegate, request)
        End Function

    End Class

    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowStepsDataListRow
        Private _ID As System.Guid
        Private _FROMSTATENAME As String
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

        Public Property FROMSTATENAME() As String
            Get
                Return _FROMSTATENAME
            End Get
            Set(ByVal value As String)
                _FROMSTATENAME = value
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
        ''' The mapping is position 0 ID, 1 FROMSTATENAME, 2 NAME and 3 NEXTSTATENAME. The array
        ''' needs at least 4 elements, or reading index 3 raises IndexOutOfRangeException.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            MyBase.New()
            ' Runs first, so a failed check stops construction before any field is set.
            WebAPI.DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, BatchWorkflowStepsDataList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            ' The three name columns are stored as received, with no trimming or null handling.
            Me._FROMSTATENAME = dataListRowValues(1)
            Me._NAME = dataListRowValues(2)
            Me._NEXTSTATENAME = dataListRowValues(3)
        End Sub

    End Class

End Namespace
