' Fetches a two-column response list for one context record and maps each returned string array
' into a row of two strings. InteractionResponseList rejects an empty record ID, builds a request
' bound to its spec ID, and hands it to DataListServices.GetListRows with a shared delegate. That
' delegate creates each row through the row's Friend constructor.
Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace DataLists.Interaction

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionResponseList
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Spec ID that CreateRequest binds to each request; it differs from the constituent response
    ''' list's ID.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("70fa3938-872f-42b2-ab40-ee2bfc870ce7")

    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of InteractionResponseListRow) = New DataListRowFactoryDelegate(Of InteractionResponseListRow)(AddressOf CreateListRow)

    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    Private Shared Function CreateListRow(ByVal rowValues As String()) As InteractionResponseListRow
        Return New InteractionResponseListRow(rowValues)
    End Function

    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
        Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Throws ArgumentException for a null or empty record ID before building the request.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As InteractionResponseListRow()
        If String.IsNullOrEmpty(recordID) Then
            Throw New ArgumentException("recordID is required for this datalist.", "recordID")
        End If
        Dim request As DataListLoadRequest = CreateRequest(provider)
        request.ContextRecordID = recordID
        Return GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Both overloads end here; a request passed in directly gets no record ID check.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As InteractionResponseListRow()
        Return DataListServices.GetListRows(Of InteractionResponseListRow)(provider, _rowFactoryDelegate, request)
    End Function
End Class

''' <summary>
''' Both columns are kept as the raw strings from the service.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionResponseListRow
    Private _RESPONSECATEGORY As String
    Public Property RESPONSECATEGORY() As String
        Get
            Return _RESPONSECATEGORY
        End Get
        Set(ByVal value As String)
            _RESPONSECATEGORY = value
        End Set
    End Property

    Private _RESPONSE As String
    Public Property RESPONSE() As String
        Get
            Return _RESPONSE
        End Get
        Set(ByVal value As String)
            _RESPONSE = value
        End Set
    End Property

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Reads positions 0 and 1, so the array needs at least two entries or indexing throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
        ' The count check runs before either position is read.
        DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, InteractionResponseList.SpecId)
        _RESPONSECATEGORY = dataListRowValues(0)
        _RESPONSE = dataListRowValues(1)

    End Sub
End Class

End Namespace
