' Returns the IDs found by the report search list, filtered by name and a loaded-only flag.
' GetIDs(filter) turns the filter data into a DataFormItem and attaches it to a request made for
' this class's spec ID. It then forwards to GetIDs(request), which asks the search-list service
' for the matching IDs.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.Report

<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class ReportSearch

	Private Shared ReadOnly _specId As Guid = New Guid("d85bdcbd-cd42-4fe9-bff9-0aeee07f4f2d")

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
	Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ReportSearchFilterData) As String()
		Dim request As SearchListLoadRequest = CreateRequest(provider)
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
Public NotInheritable Class ReportSearchFilterData
	
	Private _NAME As String

	' Nullable property member: _ONLYLOADED
	' Default allowed
	Private _ONLYLOADED As Nullable(Of Boolean) = CType(1,Boolean)

	Public Property NAME As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property

	''' <summary>
	''' Starts as True from the field initialiser, so v below holds True unless a caller assigns
	''' False or Nothing.
	''' </summary>
	Public Property ONLYLOADED As Nullable(Of Boolean)
		Get
			Return _ONLYLOADED
		End Get
		' Default allowed
		Set(ByVal value As Nullable(Of Boolean))
			_ONLYLOADED = value
		End Set
	End Property

	Friend Function BuildDataFormItemForFilter As DataFormItem
		Dim fi As DataFormItem = New DataFormItem
		Dim v As Object = Nothing

		v = NAME
		fi.SetValueIfNotNull("NAME", v)

		v = ONLYLOADED
		fi.SetValueIfNotNull("ONLYLOADED", v)

		' An item with no values is discarded, so the request is sent with Filter set to Nothing
		' instead of an empty item.
		If ((fi.Values Is Nothing) OrElse (fi.Values.Count = 0)) Then
			Return Nothing
		End If

		Return fi
	End Function

End Class

End Namespace
