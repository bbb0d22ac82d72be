' Resolves the search list fixed by _specId to ID strings. A request is created for that spec,
' given a filter from DashboardSearchFilterData when one is supplied, and sent through
' SearchListServices.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.Dashboard

	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class DashboardSearch

		''' <summary>
		''' Fixed for the class, so every request built here targets this spec.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{f96411d2-ed3d-4356-98e2-7b22e330b37b}")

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
		''' A filter with nothing to send builds to Nothing, and request.Filter is then set to
		''' Nothing.
		''' </summary>
		Public Shared Function GetIDs (provider As DorveTecWebServiceProvider, filter as DashboardSearchFilterData) As String()
			Dim request As SearchListLoadRequest = CreateRequest(provider)
			If Not (filter is Nothing) Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If
			Return GetIDs(provider, request)
		End Function

		''' <summary>
		''' Takes a finished request, so a caller can change what CreateRequest returned first.
		''' </summary>
		Public Shared Function GetIDs(provider As DorveTecWebServiceProvider, request As SearchListLoadRequest) As String()
			Return SearchListServices.GetSearchResultIDs(provider, request)
		End Function

	End Class

End Namespace
