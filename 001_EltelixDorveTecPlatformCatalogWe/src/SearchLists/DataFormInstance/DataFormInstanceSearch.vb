' Returns the IDs from the search list fixed by _specId. A request for that spec is created, a
' filter from DataFormInstanceSearchFilterData is attached when one is given, and
' SearchListServices runs the lookup.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.DataFormInstance

	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class DataFormInstanceSearch

		''' <summary>
		''' Fixed for the class, so every request built here names this spec.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{6ffd64ea-80fc-402f-975b-e7c89f2d9741}")

		''' <summary>
		''' Private constructor: only the Shared members are used.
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
		''' Any filter passed in replaces request.Filter, even if it builds to Nothing.
		''' </summary>
		Public Shared Function GetIDs (provider As DorveTecWebServiceProvider, filter as DataFormInstanceSearchFilterData) As String()
			Dim request As SearchListLoadRequest = CreateRequest(provider)
			If Not (filter is Nothing) Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If
			Return GetIDs(provider, request)
		End Function

		''' <summary>
		''' Lets a caller change the request from CreateRequest before the lookup.
		''' </summary>
		Public Shared Function GetIDs(provider As DorveTecWebServiceProvider, request As SearchListLoadRequest) As String()
			Return SearchListServices.GetSearchResultIDs(provider, request)
		End Function

	End Class

End Namespace
