Namespace SearchLists.Constituent

#Region "Search List Class"

''' <summary>
''' Constituent Search
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentSearch
    ''' <summary>
    ''' The class only groups shared members and is never instantiated.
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
    ''' This is the fixed ID of the search list on the server. Both the request and the returned
    ''' list use it, so changing it targets a different search.
    ''' </summary>
    Private Shared ReadOnly _specId As New System.Guid("d1c28974-2e1c-4740-89ea-f2a1dcd7ddf7")

    ''' <summary>
    ''' Creates the request for the search list.
    ''' </summary>
    ''' <returns>A SearchListLoadRequest that represents a Search search request with no filter.</returns>
    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest
        Return Eltelix.DorveTec.WebAPI.SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Gets the IDs for the search list using the specified filter.
    ''' </summary>
    ''' <param name="provider"></param>
    ''' <param name="filter">The filter.</param>
    ''' <returns>The array of IDs.</returns>
    Public Shared Function GetIDs(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As ConstituentSearchFilterData) As String()
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = CreateRequest(provider)
        ' A Nothing filter skips this assignment. A filter holding no values still assigns, but
        ' what it assigns is Nothing.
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
        ' Use this overload to adjust the request beyond its filter before the call goes out.
        Return Eltelix.DorveTec.WebAPI.SearchListServices.GetSearchResultIDs(provider, request)
    End Function

End Class

#End Region

End Namespace
