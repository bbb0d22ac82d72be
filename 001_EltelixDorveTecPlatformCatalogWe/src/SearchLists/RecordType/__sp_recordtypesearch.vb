' Runs one search list, identified by a fixed spec ID, and returns the IDs of its result rows; a
' companion class carries the name and base-table-name filter values. GetIDs builds a load request
' through CreateRequest, attaches the filter item built from the filter data, then passes the
' request to the overload that calls the search-list service. Callers who want other request
' settings can build the request with CreateRequest, change it, and call the request overload
' directly.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.RecordType

<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class RecordTypeSearch

	Private Shared ReadOnly _specId As Guid = New Guid("fe13f77d-459a-44c0-8c24-9022ed98fe8a")

	''' <summary>
	''' The private constructor keeps this class, which has only shared members, from being
	''' instantiated.
	''' </summary>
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
	Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal filter As RecordTypeSearchFilterData) As String()
		Dim request As SearchListLoadRequest = CreateRequest(provider)
		' With no filter object, the request keeps whatever Filter CreateRequest gave it. With a
		' filter whose fields all box to Nothing, Filter can become Nothing.
		If (Not (filter) Is Nothing) Then
			request.Filter = filter.BuildDataFormItemForFilter
		End If
		Return GetIDs(provider, request)
	End Function
	Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal request As SearchListLoadRequest) As String()
		Return SearchListServices.GetSearchResultIDs(provider, request)
	End Function

End Class
	
<Serializable(),  _
 GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class RecordTypeSearchFilterData
	
	Private _NAME As String
	Private _BASETABLENAME As String

	Public Property NAME As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property

	Public Property BASETABLENAME As String
		Get
			Return _BASETABLENAME
		End Get
		Set(ByVal value As String)
			_BASETABLENAME = value
		End Set
	End Property

	Friend Function BuildDataFormItemForFilter As DataFormItem
		Dim fi As DataFormItem = New DataFormItem
		Dim v As Object = Nothing

		v = NAME
		fi.SetValueIfNotNull("NAME", v)

		v = BASETABLENAME
		fi.SetValueIfNotNull("BASETABLENAME", v)

		If ((fi.Values Is Nothing) OrElse (fi.Values.Count = 0)) Then
			Return Nothing
		End If

		Return fi
	End Function

End Class

End Namespace
