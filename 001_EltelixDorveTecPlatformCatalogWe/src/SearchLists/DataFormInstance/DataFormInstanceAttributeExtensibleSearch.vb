' Runs the search list fixed by _specId and returns the matching IDs. A request for that spec is
' created, a filter built from DataFormInstanceAttributeExtensibleSearchFilterData is added when
' one is passed, and SearchListServices does the lookup.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.DataFormInstance

	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class DataFormInstanceAttributeExtensibleSearch

		''' <summary>
		''' Fixed for the class, so all requests made here use this spec.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{10c3de5b-e544-4d75-ad40-25dd0cddad02}")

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
		''' If the filter builds to Nothing, request.Filter is set to Nothing; a Nothing filter
		''' skips the assignment.
		''' </summary>
		Public Shared Function GetIDs (provider As DorveTecWebServiceProvider, filter as DataFormInstanceAttributeExtensibleSearchFilterData) As String()
			Dim request As SearchListLoadRequest = CreateRequest(provider)
			If Not (filter is Nothing) Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If
			Return GetIDs(provider, request)
		End Function

		''' <summary>
		''' For callers that need to adjust the request from CreateRequest first.
		''' </summary>
		Public Shared Function GetIDs(provider As DorveTecWebServiceProvider, request As SearchListLoadRequest) As String()
			Return SearchListServices.GetSearchResultIDs(provider, request)
		End Function

	End Class

End Namespace
