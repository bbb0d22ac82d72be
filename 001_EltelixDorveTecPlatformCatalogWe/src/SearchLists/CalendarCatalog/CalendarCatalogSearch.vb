' Runs the search list identified by _specId and returns the matching IDs as strings. A request
' for that spec is created, CalendarCatalogSearchFilterData supplies an optional filter, and
' SearchListServices performs the lookup.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.CalendarCatalog

	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class CalendarCatalogSearch

		''' <summary>
		''' Fixed for the class, so every request made here targets this spec.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{0169888b-5170-48ab-9a46-5a7f635eacac}")

		''' <summary>
		''' Private, so no instances exist and only the Shared members are used.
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
		''' A filter that builds to Nothing still sets request.Filter to Nothing; passing Nothing as
		''' the filter leaves the request untouched.
		''' </summary>
		Public Shared Function GetIDs (provider As DorveTecWebServiceProvider, filter as CalendarCatalogSearchFilterData) As String()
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
