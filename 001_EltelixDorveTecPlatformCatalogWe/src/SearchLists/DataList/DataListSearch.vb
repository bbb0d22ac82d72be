' Returns the IDs found by the search list fixed by _specId. A request for that spec is created,
' an optional filter from DataListSearchFilterData is added, and SearchListServices performs the
' lookup.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.DataList

	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class DataListSearch

		''' <summary>
		''' Fixed for the class, so all requests built here name this spec.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{bac8c57b-9ed7-4a0b-973e-fcceeed53d64}")

		''' <summary>
		''' Private, so no instance is created and only the Shared members are used.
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
		''' A filter that builds to Nothing still sets request.Filter to Nothing; a Nothing filter
		''' leaves the request as created.
		''' </summary>
		Public Shared Function GetIDs (provider As DorveTecWebServiceProvider, filter as DataListSearchFilterData) As String()
			Dim request As SearchListLoadRequest = CreateRequest(provider)
			If Not (filter is Nothing) Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If
			Return GetIDs(provider, request)
		End Function

		''' <summary>
		''' For callers that prepare or adjust the request from CreateRequest themselves.
		''' </summary>
		Public Shared Function GetIDs(provider As DorveTecWebServiceProvider, request As SearchListLoadRequest) As String()
			Return SearchListServices.GetSearchResultIDs(provider, request)
		End Function

	End Class

End Namespace
