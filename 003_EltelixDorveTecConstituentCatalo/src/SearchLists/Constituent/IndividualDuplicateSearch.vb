Namespace SearchLists.Constituent

''' <summary>
''' Entry point for the duplicate-individual search. It has only shared members, and the private
''' constructor keeps it from being created.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualDuplicateSearch
    ''' <summary>
    ''' Fixed ID of the search list spec. Every request built here targets it.
    ''' </summary>
    Private Shared ReadOnly _specId As Global.System.Guid = New Global.System.Guid("b4ccd7aa-afa4-4d4f-99de-d83dd249c7da")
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
    Public Overloads Shared Function GetIDs(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As IndividualDuplicateSearchFilterData) As String()
        Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = CreateRequest(provider)
        ' A null filter leaves the request as CreateRequest made it. Otherwise Filter takes
        ' whatever the filter's builder returns.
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
