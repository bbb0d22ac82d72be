' Loads the workflow states of one record from the data list service and maps each returned string
' row onto a BatchWorkflowStateListRow. A caller can pass a record ID to GetRows, which builds a
' request with CreateRequest, puts the ID into ContextRecordID and forwards it to the request
' overload. A caller can also build and adjust a request itself and call that overload directly.
' Both paths end in DataListServices.GetListRows, which is given the shared row factory delegate.
' That delegate calls the row's Friend constructor, which converts the eight positions of each raw
' row into typed fields.
Option Strict Off
Option Explicit On

Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.BatchWorkflow
    ''' <summary>
    ''' This class has only shared members, and its constructor is private, so it is used without
    ''' creating an instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowStateList

        ''' <summary>
        ''' Identifies this data list to the service. It is passed both when a request is created
        ''' and when each row checks its column count.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("{5d4e371d-b996-4da9-99b4-ad760d5eeb46}")
        ''' <summary>
        ''' Created once, when the class is initialised, and reused on every GetRows call. It gives
        ''' GetListRows access to the Friend row constructor, which callers outside this assembly
        ''' cannot reach directly.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As WebAPI.DataListRowFactoryDelegate(Of BatchWorkflowStateListRow) = AddressOf CreateListRow

        ''' <summary>
        ''' Private, so no instance of this class can be created.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return BatchWorkflowStateList._specId
            End Get
        End Property

        ''' <summary>
        ''' Used only through _rowFactoryDelegate, which adapts the row constructor to the delegate
        ''' type that GetListRows expects.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As BatchWorkflowStateListRow
            Return New BatchWorkflowStateListRow(rowValues)
        End Function

        ''' <summary>
        ''' Returns a new request bound to SpecId. Callers can set further options on it, such as
        ''' ContextRecordID, before passing it to the request overload of GetRows.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As WebAPI.DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataListLoadRequest
            Return WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Convenience overload for the common case where only the owning record matters. The
        ''' record ID goes into the request as a string and is not parsed or checked here.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As WebAPI.DorveTecWebServiceProvider, _
            ByVal recordID As String) As BatchWorkflowStateListRow()
            ' Null and "" are rejected before any request is built, so no service call is made for
            ' them. A string of spaces such as " " passes this check and is sent as it is.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' The request overload does no such check, so a caller that builds its own request
            ' must set ContextRecordID itself.
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Sends the given request unchanged, together with the shared factory, and returns the
        ''' resulting array of typed rows.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As WebAPI.DorveTecWebServiceProvider, _
            ByVal request As WebAPI.ServiceProxy.DataListLoadRequest) As BatchWorkflowStateListRow()
            Return WebAPI.DataListServices.GetListRows(Of BatchWorkflowStateListRow)(provider, BatchWorkflowStateList._rowFactoryDelegate, request)
        End Function

    End Class

    ''' <summary>
    ''' Holds one workflow state row. Note that the flag columns arrive in a different order here
    ''' than in BatchWorkflowStatusDataListRow.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowStateListRow
        Private _ID As System.Guid
        Private _NAME As String
        Private _ALLOWCOMMIT As Boolean
        Private _ENFORCETOTALMATCHING As Boolean
        Private _ALLOWEDIT As Boolean
        Private _ISINITIALSTATE As Boolean
        ''' <summary>
        ''' A Byte holds only 0 to 255. It is filled from position 6.
        ''' </summary>
        Private _OVERDUEIN As Byte
        ''' <summary>
        ''' The task list arrives as one string in position 7 and is kept whole; it is not split
        ''' here.
        ''' </summary>
        Private _TASKLIST As String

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

        Public Property ALLOWEDIT() As Boolean
            Get
                Return _ALLOWEDIT
            End Get
            Set(ByVal value As Boolean)
                _ALLOWEDIT = value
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

        Public Property OVERDUEIN() As Byte
            Get
                Return _OVERDUEIN
            End Get
            Set(ByVal value As Byte)
                _OVERDUEIN = value
            End Set
        End Property

        Public Property TASKLIST() As String
            Get
                Return _TASKLIST
            End Get
            Set(ByVal value As String)
                _TASKLIST = value
            End Set
        End Property


        ''' <summary>
        ''' Leaves every field at its default value, for callers that fill a row by hand.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The mapping is position 0 ID, 1 NAME, 2 ALLOWCOMMIT, 3 ENFORCETOTALMATCHING, 4
        ''' ALLOWEDIT, 5 ISINITIALSTATE, 6 OVERDUEIN and 7 TASKLIST. The array needs at least 8
        ''' elements, or reading index 7 raises IndexOutOfRangeException.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            MyBase.New()
            ' Runs before any field is set, so a failing check leaves the caller with no row at
            ' all.
            WebAPI.DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, BatchWorkflowStateList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._NAME = dataListRowValues(1)
            Me._ALLOWCOMMIT = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
            Me._ENFORCETOTALMATCHING = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
            Me._ALLOWEDIT = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
            Me._ISINITIALSTATE = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
            Me._OVERDUEIN = DataListUtility.DataListStringValueToByte(dataListRowValues(6))
            Me._TASKLIST = dataListRowValues(7)

        End Sub

    End Class

End Namespace
