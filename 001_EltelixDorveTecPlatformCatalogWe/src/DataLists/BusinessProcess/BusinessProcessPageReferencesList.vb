' Loads the page references of one business process record and turns each raw string row into a
' BusinessProcessPageReferencesListRow with an ID and four text columns. GetRows with a record ID
' rejects a null or empty ID, creates a request through CreateRequest, sets ContextRecordID and
' delegates to the request overload. That overload passes the request and the shared row factory
' to DataListServices.GetListRows. The factory calls the Friend constructor, which checks the
' column count and then reads positions 0 to 4.
Option Strict Off
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.BusinessProcess
    ''' <summary>
    ''' Holds only shared members; the private constructor keeps it from being instantiated.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BusinessProcessPageReferencesList
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("{72706fcd-9b0a-47df-b2a9-1fd8e8f29706}")
        ''' <summary>
        ''' Created once and reused by every GetRows call. It lets GetListRows call the Friend row
        ''' constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As WebAPI.DataListRowFactoryDelegate(Of BusinessProcessPageReferencesListRow) = AddressOf CreateListRow

        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return BusinessProcessPageReferencesList._specId
            End Get
        End Property

        Private Shared Function CreateListRow(ByVal rowValues As String()) As BusinessProcessPageReferencesListRow
            Return New BusinessProcessPageReferencesListRow(rowValues)
        End Function

        ''' <summary>
        ''' Returns a request tied to SpecId. Callers can set options on it before calling the
        ''' request overload.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As WebAPI.DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataListLoadRequest
            Return WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As BusinessProcessPageReferencesListRow()
            ' A null or "" ID throws ArgumentException and nothing is sent.
            If String.IsNullOrEmpty(recordID) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            Dim request As WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Sends the request unchanged, so a custom request needs its own ContextRecordID.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataListLoadRequest) As BusinessProcessPageReferencesListRow()
            Return WebAPI.DataListServices.GetListRows(Of BusinessProcessPageReferencesListRow)(provider, BusinessProcessPageReferencesList._rowFactoryDelegate, request)
        End Function

    End Class

    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BusinessProcessPageReferencesListRow
        Private _ID As System.Guid
        Private _NAME As String
        Private _DESCRIPTION As String
        Private _RECORDTYPE As String
        Private _IMAGEKEY As String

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

        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property

        Public Property RECORDTYPE() As String
            Get
                Return _RECORDTYPE
            End Get
            Set(ByVal value As String)
                _RECORDTYPE = value
            End Set
        End Property

        Public Property IMAGEKEY() As String
            Get
                Return _IMAGEKEY
            End Get
            Set(ByVal value As String)
                _IMAGEKEY = value
            End Set
        End Property


        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The mapping is position 0 ID, 1 NAME, 2 DESCRIPTION, 3 RECORDTYPE and 4 IMAGEKEY. The
        ''' array needs at least 5 elements, or reading index 4 raises IndexOutOfRangeException.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            MyBase.New()
            ' Checked before any assignment, so a failure produces no row.
            WebAPI.DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, BusinessProcessPageReferencesList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            ' The text columns are copied as received, with no trimming or null handling.
            Me._NAME = dataListRowValues(1)
            Me._DESCRIPTION = dataListRowValues(2)
            Me._RECORDTYPE = dataListRowValues(3)
            Me._IMAGEKEY = dataListRowValues(4)

        End Sub

    End Class

End Namespace
