Namespace SearchLists.Constituent

#Region "Search List Class"

''' <summary>
''' Constituent Search by Lookup ID
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentSearchByLookupID
    ''' <summary>
    ''' Never instantiated, because every member is shared.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the spec ID for the search list.
    ''' </summary>
    ''' <remarks>This constant will also be the ID of the list returned when IDs are loaded.
    ''' Therefore, it can be used in methods such as LoadListEntries on ListServices to 
    ''' directly load the list.</remarks>
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property
    ''' <summary>
    ''' Identifies the lookup-ID search list. It differs from the ConstituentSearch ID, so each
    ''' class runs a different search.
    ''' </summary>
    Private Shared ReadOnly _specId As New System.Guid("ab3b539b-ca0b-4805-8893-d84626652848")

    ''' <summary>
    ''' Creates the request for the search list.
    ''' </summary>
    ''' <returns>A SearchListLoadRequest that represents a Search by Lookup ID search request with no filter.</returns>
    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest
        Return Eltelix.DorveTec.WebAPI.SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Gets the IDs for the search list using the specified filter.
    ''' </summary>
    ''' <param name="provider"></param>
    ''' <param name="filter">The filter.</param>
    ''' <returns>The array of IDs.</returns>
    Public Shared Function GetIDs(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As ConstituentSearchByLookupIDFilterData) As String()
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = CreateRequest(provider)
        ' The assignment is skipped when filter is Nothing. BuildDataFormItemForFilter can also
        ' return Nothing, so the request may still go out without a filter.
        If Not (filter Is Nothing) Then
            request.Filter = filter.BuildDataFormItemForFilter
        End If
        Return GetIDs(provider, request)
    End Function

    ''' <summary>
    ''' Gets the IDs for the search list using the specified filter.
    ''' </summary>
    ''' <param name="provider"></param>
    ''' <param name="request">The request carrying all class parameters.</param>
    ''' <returns>The array of IDs.</returns>
    Public Shared Function GetIDs(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest) As String()
        ' Takes a request the caller built or changed, for example one from CreateRequest. The
        ' result is whatever ID array the service returns.
        Return Eltelix.DorveTec.WebAPI.SearchListServices.GetSearchResultIDs(provider, request)
    End Function

End Class

#End Region

End Namespace
