' Retrieves result IDs from the search list behind this class's spec ID, narrowed by name, record
' type and a loaded-only flag. The shared search class owns the spec ID and the request path. It
' calls CreateRequest, adds the filter item from SearchListSearchFilterData when one is given, and
' then makes the service call that returns string IDs. Of the filter class's three optional
' values, only ONLYLOADED starts with a value (True).
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.SearchList

<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class SearchListSearch

	Private Shared ReadOnly _specId As Guid = New Guid("34f8de26-d0ab-4448-ada6-19f7122a53e4")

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
	Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal filter As SearchListSearchFilterData) As String()
		Dim request As SearchListLoadRequest = CreateRequest(provider)
		If (Not (filter) Is Nothing) Then
			request.Filter = filter.BuildDataFormItemForFilter
		End If
		Return GetIDs(provider, request)
	End Function
	''' <summary>
	''' Use this overload to send a request that was built or changed outside this class; it adds
	''' nothing to the request.
	''' </summary>
	Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal request As SearchListLoadRequest) As String()
		Return SearchListServices.GetSearchResultIDs(provider, request)
	End Function

End Class
	
<Serializable(),  _
 GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class SearchListSearchFilterData
	
	Private _NAME As String

	' Nullable property member: _RECORDTYPE
	' None Allowed
	Private _RECORDTYPE As Nullable(Of Guid)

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

	Public Property RECORDTYPE As Nullable(Of Guid)
		Get
			Return _RECORDTYPE
		End Get
		Set(ByVal value As Nullable(Of Guid))
			_RECORDTYPE = value
		End Set
	End Property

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

		' RECORDTYPE is a Guid here, unlike the String RECORDTYPE in
		' SelectionSearchByRecordTypeFilterData, and an unset value boxes to Nothing.
		v = RECORDTYPE
		fi.SetValueIfNotNull("RECORDTYPE", v)

		v = ONLYLOADED
		fi.SetValueIfNotNull("ONLYLOADED", v)

		' Returning Nothing instead of an empty item means GetIDs(filter) sets request.Filter to
		' Nothing.
		If ((fi.Values Is Nothing) OrElse (fi.Values.Count = 0)) Then
			Return Nothing
		End If

		Return fi
	End Function

End Class

End Namespace
