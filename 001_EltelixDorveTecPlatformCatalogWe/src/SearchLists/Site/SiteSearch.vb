' Runs the site search list and returns its result IDs as strings, addressed by a fixed spec ID.
' Both GetIDs overloads end in SearchListServices.GetSearchResultIDs. The filter overload first
' builds the request through CreateRequest and fills its Filter from SiteSearchFilterData.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.Site

<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class SiteSearch

	Private Shared ReadOnly _specId As Guid = New Guid("255caa0d-4437-4235-95ed-711c2b85b3c8")

	Private Sub New()
	End Sub

	Public Shared ReadOnly Property SpecId As Guid
		Get
			Return _specId
		End Get
	End Property

	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As SearchListLoadRequest
		Return SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
	End Function
	Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal filter As SiteSearchFilterData) As String()
		Dim request As SearchListLoadRequest = CreateRequest(provider)
		' Only a non-Nothing filter touches request.Filter, which then takes whatever
		' BuildDataFormItemForFilter returns, including Nothing.
		If (Not (filter) Is Nothing) Then
			request.Filter = filter.BuildDataFormItemForFilter
		End If
		Return GetIDs(provider, request)
	End Function
	Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal request As SearchListLoadRequest) As String()
		Return SearchListServices.GetSearchResultIDs(provider, request)
	End Function

End Class
	
End Namespace
