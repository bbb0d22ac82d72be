' Resolves the search list fixed by _specId to ID strings. A request is created for that spec,
' given a filter from DataListForAppUserSearchFilterData when one is supplied, and sent through
' SearchListServices.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.DataList

	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class DataListForAppUserSearch

		''' <summary>
		''' Fixed for the class, so every request here targets this spec.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{1f3319d9-624f-4abc-bb92-66fe1d31e39a}")

		''' <summary>
		''' Private, so the class is only a holder for Shared members.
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
		''' When NAME is Nothing the filter builds to Nothing, and request.Filter is assigned that
		''' Nothing.
		''' </summary>
		Public Shared Function GetIDs (provider As DorveTecWebServiceProvider, filter as DataListForAppUserSearchFilterData) As String()
			Dim request As SearchListLoadRequest = CreateRequest(provider)
			If Not (filter is Nothing) Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If
			Return GetIDs(provider, request)
		End Function

		''' <summary>
		''' Takes a ready request, so a caller can adjust what CreateRequest returned before the
		''' lookup runs.
		''' </summary>
		Public Shared Function GetIDs(provider As DorveTecWebServiceProvider, request As SearchListLoadRequest) As String()
			Return SearchListServices.GetSearchResultIDs(provider, request)
		End Function

	End Class

End Namespace
