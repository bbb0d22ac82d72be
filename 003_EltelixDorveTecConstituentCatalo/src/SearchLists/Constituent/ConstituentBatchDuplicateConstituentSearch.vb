' Static entry point for one search list, bound to the spec GUID in _specId. Calling GetIDs with a
' ConstituentBatchDuplicateConstituentSearchFilterData creates a request for that spec, converts a
' non-null filter with BuildDataFormItemForFilter, and delegates to the request overload. A null
' filter leaves request.Filter as CreateRequest produced it.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace SearchLists.Constituent

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
  Public NotInheritable Class ConstituentBatchDuplicateConstituentSearch
    Private Shared ReadOnly _specId As Guid = New Guid("e2960042-29f3-4ce4-bbd1-3b5d52877a33")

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
           ByVal filter As ConstituentBatchDuplicateConstituentSearchFilterData) As String()
      Dim request As SearchListLoadRequest = ConstituentBatchDuplicateConstituentSearch.CreateRequest(provider)
      ' BuildDataFormItemForFilter may return Nothing, and in that case the request goes out with
      ' Filter set to Nothing.
      If Not filter is Nothing Then request.Filter = filter.BuildDataFormItemForFilter
      Return ConstituentBatchDuplicateConstituentSearch.GetIDs(provider, request)
    End Function


    Public Shared Function GetIDs(ByVal provider as DorveTecWebServiceProvider, ByVal request As SearchListLoadRequest) As String()
      Return SearchListServices.GetSearchResultIDs(provider, request)
    End Function


  End Class
End Namespace
