' Looks up the IDs in the search list fixed by _specId. A request is created for that spec, given
' a filter from CodeTableSearchFilterData when one is passed, and handed to SearchListServices.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.CodeTable

	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class CodeTableSearch

		''' <summary>
		''' Fixed for the class, so all requests built here name this search list.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{4d76c337-6868-49ac-b953-8c0d08a9cb7e}")

		''' <summary>
		''' Private constructor: the class is a holder for Shared members only.
		''' </summary>
		Private Sub New
		End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest( provider As DorveTecWebServiceProvider) As SearchListLoadRequest
			Return SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' When both filter strings are Nothing, the built filter is Nothing, and that is what
		''' request.Filter receives.
		''' </summary>
		Public Shared Function GetIDs (provider As DorveTecWebServiceProvider, filter as CodeTableSearchFilterData) As String()
			Dim request As SearchListLoadRequest = CreateRequest(provider)
			If Not (filter is Nothing) Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If
			Return GetIDs(provider, request)
		End Function

		''' <summary>
		''' Lets a caller change the request from CreateRequest before SearchListServices runs it.
		''' </summary>
		Public Shared Function GetIDs(provider As DorveTecWebServiceProvider, request As SearchListLoadRequest) As String()
			Return SearchListServices.GetSearchResultIDs(provider, request)
		End Function

	End Class

End Namespace
