' Returns the IDs from the search list fixed by _specId. A request for that spec is created, given
' the filter built from BusinessProcessParameterSetSearchFilterData when one is supplied, and
' passed to SearchListServices.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.BusinessProcessParameterSet

	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class BusinessProcessParameterSetSearch

		''' <summary>
		''' Fixed for the class, so every request built here names this search list.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{dfaf822c-8fda-4429-ba37-cfac99cf9fdb}")

		''' <summary>
		''' Private, so the class is used only through its Shared members.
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
		''' If the filter has nothing set, its build step yields Nothing, and request.Filter is
		''' assigned Nothing.
		''' </summary>
		Public Shared Function GetIDs (provider As DorveTecWebServiceProvider, filter as BusinessProcessParameterSetSearchFilterData) As String()
			Dim request As SearchListLoadRequest = CreateRequest(provider)
			If Not (filter is Nothing) Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If
			Return GetIDs(provider, request)
		End Function

		''' <summary>
		''' Takes a ready request, so a caller can change what CreateRequest returned before the
		''' search runs.
		''' </summary>
		Public Shared Function GetIDs(provider As DorveTecWebServiceProvider, request As SearchListLoadRequest) As String()
			Return SearchListServices.GetSearchResultIDs(provider, request)
		End Function

	End Class

End Namespace
