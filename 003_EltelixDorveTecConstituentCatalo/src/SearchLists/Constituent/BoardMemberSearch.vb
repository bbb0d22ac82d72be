' Runs one fixed search list, identified by the GUID in _specId, and returns the IDs it finds. The
' filter overload of GetIDs builds a load request through CreateRequest and attaches the filter's
' form item when a filter is given. It then passes the request to the second overload, which is
' the single place that calls SearchListServices.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace SearchLists.Constituent

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
  Public NotInheritable Class BoardMemberSearch
    Private Shared ReadOnly _specId As Guid = New Guid("21bf1b05-ff3d-4ca8-a2d9-f42eab1507cf")

        ''' <summary>
        ''' The private constructor means the type is only used through its shared members.
        ''' </summary>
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


    Public Shared Function GetIDs( _
           ByVal provider as DorveTecWebServiceProvider, _
           ByVal filter As BoardMemberSearchFilterData) As String()
      Dim request As SearchListLoadRequest = BoardMemberSearch.CreateRequest(provider)
      If Not filter is Nothing Then request.Filter = filter.BuildDataFormItemForFilter
      Return BoardMemberSearch.GetIDs(provider, request)
    End Function


    Public Shared Function GetIDs(ByVal provider as DorveTecWebServiceProvider, ByVal request As SearchListLoadRequest) As String()
      Return SearchListServices.GetSearchResultIDs(provider, request)
    End Function


  End Class
End Namespace
