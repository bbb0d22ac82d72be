' Wraps the search list whose spec GUID is held in _specId and returns the matching IDs as
' strings.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace SearchLists.Constituent

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
  Public NotInheritable Class ConstituentBatchDuplicateLookupIDSearch
    Private Shared ReadOnly _specId As Guid = New Guid("6c4afa19-57a9-4443-a32f-3acb4dad8e73")

        Private Sub New()
        End Sub


    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As SearchListLoadRequest
      Return SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
    End Function


    ''' <summary>
    ''' Each call builds a fresh request, so repeated calls share no request state. When a filter is
    ''' given, it is converted into the request's Filter before delegating.
    ''' </summary>
    Public Shared Function GetIDs( _
           ByVal provider as DorveTecWebServiceProvider, _
           ByVal filter As ConstituentBatchDuplicateLookupIDSearchFilterData) As String()
      Dim request As SearchListLoadRequest = ConstituentBatchDuplicateLookupIDSearch.CreateRequest(provider)
      If Not filter is Nothing Then request.Filter = filter.BuildDataFormItemForFilter
      Return ConstituentBatchDuplicateLookupIDSearch.GetIDs(provider, request)
    End Function


    ''' <summary>
    ''' Use this overload to reuse or adjust a request made with CreateRequest. It forwards straight
    ''' to SearchListServices.GetSearchResultIDs.
    ''' </summary>
    Public Shared Function GetIDs(ByVal provider as DorveTecWebServiceProvider, ByVal request As SearchListLoadRequest) As String()
      Return SearchListServices.GetSearchResultIDs(provider, request)
    End Function


  End Class
End Namespace
