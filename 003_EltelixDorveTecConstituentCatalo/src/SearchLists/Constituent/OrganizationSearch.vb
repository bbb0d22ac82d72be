Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace SearchLists.Constituent
	''' <summary>
	''' Static entry point for the organization search. The private constructor below keeps it from
	''' being instantiated.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class OrganizationSearch

		''' <summary>Gets the unique identifier of the search.</summary>
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return _specId
			End Get
		End Property
		Private Shared ReadOnly _specId As System.Guid

		Private Sub New()
			' do nothing
		End Sub

		''' <summary>Creates the basic ServiceProxy for this search.</summary>
		Public Shared Function CreateRequest( _
				ByVal provider As DorveTecWebServiceProvider) _
				As ServiceProxy.SearchListLoadRequest
			Return SearchListServices.CreateSearchListLoadRequest( _
				provider, _
				SpecId)
		End Function

		''' <summary> Runs the search and returns the IDs of the result items. </summary>
		Public Shared Function GetIDs( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal filter As OrganizationSearchFilterData) _
				As String()
			Dim request = CreateRequest(provider)
			' A Nothing filter leaves the request's filter as CreateRequest made it. A non-null
			' filter replaces request.Filter with whatever BuildDataFormItemForFilter returns.
			If Not filter Is Nothing Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If
			Return GetIDs(provider, request)
		End Function

		''' <summary> Runs the search and returns the IDs of the result items. </summary>
		''' <remarks> CreateRequest may be used to create an initial ServiceProxy.SearchListLoadRequest. </remarks>
		Public Shared Function GetIDs( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal request As ServiceProxy.SearchListLoadRequest) _
				As String()
			Return SearchListServices.GetSearchResultIDs(provider, request)
		End Function

	End Class
End Namespace
