' Fetches a response list for one context record and maps each returned string array into a row of
' three strings. ConstituentInteractionResponseList rejects an empty record ID, builds a request
' bound to a fixed spec ID, and hands it to DataListServices.GetListRows with a shared delegate.
' That delegate creates each row through the Friend constructor. There is no filter, so only a
' record-ID overload and a raw-request overload are offered.
Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace DataLists.ConstituentInteraction

''' <summary>
''' The private constructor and Shared members make this a call-only class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionResponseList
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Spec ID that CreateRequest binds to each request for this list.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("ad5a4d2a-7d93-4ee1-9012-fed292ae0db1")

    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentInteractionResponseListRow) = New DataListRowFactoryDelegate(Of ConstituentInteractionResponseListRow)(AddressOf CreateListRow)

    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentInteractionResponseListRow
        Return New ConstituentInteractionResponseListRow(rowValues)
    End Function

    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
        Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Throws ArgumentException for a null or empty record ID; otherwise sets it as ContextRecordID
    ''' and delegates to the request overload.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentInteractionResponseListRow()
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
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentInteractionResponseListRow()
        Return DataListServices.GetListRows(Of ConstituentInteractionResponseListRow)(provider, _rowFactoryDelegate, request)
    End Function
End Class

''' <summary>
''' The row holds three string columns; no conversion is applied, so null or empty strings are
''' stored as given.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionResponseListRow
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

    Private _CODE As String
    Public Property CODE() As String
        Get
            Return _CODE
        End Get
        Set(ByVal value As String)
            _CODE = value
        End Set
    End Property

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Reads positions 0 through 2, so the array needs at least three entries or indexing throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
        ' The count check runs before any position is read.
        DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, ConstituentInteractionResponseList.SpecId)
        _RESPONSECATEGORY = dataListRowValues(0)
        _RESPONSE = dataListRowValues(1)
        _CODE = dataListRowValues(2)

    End Sub
End Class

End Namespace
