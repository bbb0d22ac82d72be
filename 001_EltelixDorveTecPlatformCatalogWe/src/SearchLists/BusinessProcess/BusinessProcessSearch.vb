' One search list for business processes. CreateRequest builds a SearchListLoadRequest from the
' shared SpecId, and GetIDs sends a request to SearchListServices and returns the matching IDs as
' strings. The filter overload takes a BusinessProcessSearchFilterData object. When that object is
' not Nothing, the result of its BuildDataFormItemForFilter replaces the request's Filter before
' the call.
Imports System.CodeDom.Compiler

Namespace SearchLists.BusinessProcess
    
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BusinessProcessSearch
		
		Private Shared ReadOnly _specId As Guid

		Private Sub New()
        End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates a search request with no filter.
		''' </summary>
		Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest
			Return Eltelix.DorveTec.WebAPI.SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
		End Function

		Public Overloads Shared Function GetIDs(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As BusinessProcessSearchFilterData) As String()

			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = CreateRequest(provider)
			' A Nothing filter leaves Filter as CreateRequest returned it.
			If Not filter Is Nothing Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If

			Return GetIDs(provider, request)
		End Function

		Public Overloads Shared Function GetIDs(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest) As String()
            Return Eltelix.DorveTec.WebAPI.SearchListServices.GetSearchResultIDs(provider, request)
        End Function
	End Class	
End Namespace
