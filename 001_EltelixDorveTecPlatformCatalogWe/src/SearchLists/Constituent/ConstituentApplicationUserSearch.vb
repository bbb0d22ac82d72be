' Returns the IDs found by the search list fixed by _specId. A request for that spec is created,
' an optional filter from ConstituentApplicationUserSearchFilterData is added, and
' SearchListServices runs the lookup.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.Constituent

	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class ConstituentApplicationUserSearch

		''' <summary>
		''' Fixed for the class, so every request made here uses this spec.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{7e081e08-7861-401d-a6c1-f0e8f7f77390}")

		''' <summary>
		''' Private, so the class is reached only through its Shared members.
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
		''' Any filter passed in overwrites request.Filter, even when it builds to Nothing because
		''' no name field or LOOKUPID is set.
		''' </summary>
		Public Shared Function GetIDs (provider As DorveTecWebServiceProvider, filter as ConstituentApplicationUserSearchFilterData) As String()
			Dim request As SearchListLoadRequest = CreateRequest(provider)
			If Not (filter is Nothing) Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If
			Return GetIDs(provider, request)
		End Function

		''' <summary>
		''' For callers who adjust the request from CreateRequest before the lookup runs.
		''' </summary>
		Public Shared Function GetIDs(provider As DorveTecWebServiceProvider, request As SearchListLoadRequest) As String()
			Return SearchListServices.GetSearchResultIDs(provider, request)
		End Function

	End Class

End Namespace
