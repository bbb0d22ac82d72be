Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.WorkflowInbox

    ''' <summary>
    ''' Wrapper for the assignments of one workflow inbox.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInboxAssignmentList

        ''' <summary>
        ''' Spec id that CreateRequest sends; the row's column count check uses it too.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("1d821854-874d-42e3-95b9-a7517818030b")

        ''' <summary>
        ''' Shared factory handed to GetListRows; it maps one row's strings to a
        ''' WorkflowInboxAssignmentListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of WorkflowInboxAssignmentListRow) = AddressOf CreateListRow

        ''' <summary>
        ''' Private so the class stays static in use.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Delegate target that reaches the row's Friend constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues() As String) As WorkflowInboxAssignmentListRow
            Return New WorkflowInboxAssignmentListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Unlike the top-level lists, this list needs a record ID, which goes into ContextRecordID
        ''' to name the record the list is loaded for.
        ''' </summary>
        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As WorkflowInboxAssignmentListRow()
            ' Both Nothing and "" throw before any request is built; a string of spaces passes the
            ' check.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = WorkflowInboxAssignmentList.CreateRequest(provider)
            ' Set only after the check passes, so every request sent through this overload carries
            ' a non-empty ID.
            request.ContextRecordID = recordID
            Return WorkflowInboxAssignmentList.GetRows(provider, request)
        End Function

        ''' <summary>
        ''' A hand-built request bypasses the recordID check, so the caller must set ContextRecordID
        ''' on it.
        ''' </summary>
        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As WorkflowInboxAssignmentListRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of WorkflowInboxAssignmentListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInboxAssignmentListRow

        ''' <summary>
        ''' Guid.Empty until it is assigned.
        ''' </summary>
        Private _ID As System.Guid

        Public Sub New()
            MyBase.New
        End Sub

        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' Keyed by this list's SpecId and run before index 0 is read.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(0, dataListRowValues, WorkflowInboxAssignmentList.SpecId)
            ' The first value becomes the row's Guid.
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
End Namespace
