' Shared helpers turn either an optional filter or a prepared request into an array of result IDs
' for the search list keyed by SpecId. CreateRequest ties a new load request to that spec. Both
' GetIDs overloads end in SearchListServices.GetSearchResultIDs.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace SearchLists.Constituent

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class MatchingGiftOrganizationSearch
    Private Shared ReadOnly _specId As System.Guid

    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property

    Private Sub New()
    End Sub

        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.SearchListLoadRequest
            Return SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal filter As MatchingGiftOrganizationSearchFilterData) As String()
            Dim request As ServiceProxy.SearchListLoadRequest = CreateRequest(provider)
            ' Only a non-null filter is converted into a data form item. With Nothing, the request
            ' keeps whatever filter CreateRequest gave it.
            If (filter IsNot Nothing) Then
                request.Filter = filter.BuildDataFormItemForFilter()
            End If
            Return GetIDs(provider, request)
        End Function

        ''' <summary>
        ''' Lets callers change a request from CreateRequest before it is sent. The filter overload
        ''' builds and sends it in one step.
        ''' </summary>
        Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.SearchListLoadRequest) As String()
            Return SearchListServices.GetSearchResultIDs(provider, request)
        End Function

End Class

End Namespace
