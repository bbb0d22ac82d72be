' Resolves the search list identified by _specId to an array of ID strings. A request is created
' for that spec, optionally given a filter built from BusinessProcessSearchFilterData, and sent
' through SearchListServices.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.BusinessProcess

	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class BusinessProcessSearch

		''' <summary>
		''' Fixed for the class, so every request this class creates targets the same search list
		''' spec.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{aea6b3cc-6940-4d53-ab3b-42ea3d49c81e}")

		''' <summary>
		''' All members are Shared, and the private constructor keeps callers from creating
		''' instances.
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
		''' BuildDataFormItemForFilter returns Nothing when the item holds no values, and that
		''' Nothing is still assigned to request.Filter; only a Nothing filter skips the assignment.
		''' </summary>
		Public Shared Function GetIDs (provider As DorveTecWebServiceProvider, filter as BusinessProcessSearchFilterData) As String()
			Dim request As SearchListLoadRequest = CreateRequest(provider)
			If Not (filter is Nothing) Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If
			Return GetIDs(provider, request)
		End Function

		''' <summary>
		''' Callers who need more than a filter can adjust the request from CreateRequest and pass
		''' it here.
		''' </summary>
		Public Shared Function GetIDs(provider As DorveTecWebServiceProvider, request As SearchListLoadRequest) As String()
			Return SearchListServices.GetSearchResultIDs(provider, request)
		End Function

	End Class

End Namespace
