' Fetches result IDs from the relationship-map search list, optionally narrowed by a name and a
' record type ID held in the filter class. The filter class copies each field into a DataFormItem
' under a key equal to the property name. The search class puts that item on a load request built
' for its spec ID and sends it through the search-list service.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.RelationshipMap

<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class RelationshipMapSearch

	''' <summary>
	''' This value is fixed for the life of the process and passed to CreateSearchListLoadRequest,
	''' so every request from this class targets the same search list.
	''' </summary>
	Private Shared ReadOnly _specId As Guid = New Guid("c327ad9a-08a0-43ec-aed9-fa7a666af627")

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
	Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal filter As RelationshipMapSearchFilterData) As String()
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
Public NotInheritable Class RelationshipMapSearchFilterData
	
	Private _NAME As String

	' Nullable property member: _RECORDTYPEID
	' None Allowed
	Private _RECORDTYPEID As Nullable(Of Guid)

	Public Property NAME As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property

	Public Property RECORDTYPEID As Nullable(Of Guid)
		Get
			Return _RECORDTYPEID
		End Get
		Set(ByVal value As Nullable(Of Guid))
			_RECORDTYPEID = value
		End Set
	End Property

	Friend Function BuildDataFormItemForFilter As DataFormItem
		Dim fi As DataFormItem = New DataFormItem
		Dim v As Object = Nothing

		v = NAME
		fi.SetValueIfNotNull("NAME", v)

		' When RECORDTYPEID has no value, boxing it into v gives Nothing, the same as an unset
		' NAME.
		v = RECORDTYPEID
		fi.SetValueIfNotNull("RECORDTYPEID", v)

		If ((fi.Values Is Nothing) OrElse (fi.Values.Count = 0)) Then
			Return Nothing
		End If

		Return fi
	End Function

End Class

End Namespace
