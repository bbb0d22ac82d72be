Namespace SearchLists.Constituent

''' <summary>
''' Entry point for the constituent search with commitment details. It has only shared members, and
''' the private constructor keeps it from being created.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentWithCommitmentDetailsSearch
    ''' <summary>
    ''' Fixed ID of the search list spec. Every request built by this class targets it, and changing
    ''' it points all calls at a different search.
    ''' </summary>
    Private Shared ReadOnly _specId As Global.System.Guid = New Global.System.Guid("edbbfede-53c5-4959-9567-1c4525712cc0")
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the ID of the search list spec.
    ''' </summary>
    ''' <value>The ID of the search list spec.</value>
    Public Shared ReadOnly Property SpecId() As Global.System.Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Creates a request object.
    ''' </summary>
    ''' <param name="provider">The provider used to communicate with Eltelix.</param>
    ''' <returns>The new request.</returns>
    Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest
        Return Global.Eltelix.DorveTec.WebAPI.SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Gets the IDs for a search list.
    ''' </summary>
    ''' <param name="provider">The provider used to communicate with Eltelix.</param>
    ''' <param name="filter">A filter object that specifies the search options.</param>
    ''' <returns>An array of IDs.</returns>
    Public Overloads Shared Function GetIDs(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As ConstituentWithCommitmentDetailsSearchFilterData) As String()
        Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = CreateRequest(provider)
        ' A null filter leaves Filter as CreateRequest set it. A filter whose builder finds no
        ' values sets Filter to Nothing.
        If filter IsNot Nothing Then request.Filter = filter.BuildDataFormItemForFilter
        Return GetIDs(provider, request)
    End Function

    ''' <summary>
    ''' Gets the IDs for a search list.
    ''' </summary>
    ''' <param name="provider">The provider used to communicate with Eltelix.</param>
    ''' <param name="request">A request object that specifies the search options.</param>
    ''' <returns>An array of IDs.</returns>
    Public Overloads Shared Function GetIDs(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest) As String()
        ' Callers can use this overload to adjust a request from CreateRequest before it is sent.
        Return Global.Eltelix.DorveTec.WebAPI.SearchListServices.GetSearchResultIDs(provider, request)
    End Function
End Class

End Namespace
