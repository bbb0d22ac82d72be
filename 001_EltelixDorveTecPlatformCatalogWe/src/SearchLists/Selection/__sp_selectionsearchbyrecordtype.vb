' Fetches result IDs from the selection search list keyed by record type. Its filter holds name,
' record type, ID-set format, an only-my-queries flag, site and include-inactive. A request is
' created from the fixed spec ID, the filter's DataFormItem is attached when filter data is
' supplied, and the service returns the matching IDs as strings. Here the record type is a String,
' not a Guid, so it reaches the filter as text.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.Selection

<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class SelectionSearchByRecordType

	Private Shared ReadOnly _specId As Guid = New Guid("8a8d5b0c-077c-496d-bf09-74b4faeb5435")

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
	Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal filter As SelectionSearchByRecordTypeFilterData) As String()
		Dim request As SearchListLoadRequest = CreateRequest(provider)
		' BuildDataFormItemForFilter is Friend, so code outside this assembly cannot build the
		' item itself and passes filter data here instead.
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
Public NotInheritable Class SelectionSearchByRecordTypeFilterData
	
	Private _NAME As String

	''' <summary>
	''' This is a plain String rather than Nullable(Of Guid). Nothing means no record type, and any
	''' text that is set is handed to SetValueIfNotNull as is.
	''' </summary>
	Private _RECORDTYPE As String

	''' <summary>
	''' This is a separate type from SelectionSearchFilterData.IDSETFORMATVALUES, even though the
	''' two have the same members and values.
	''' </summary>
	Private _IDSETFORMAT As SelectionSearchByRecordTypeFilterData.IDSETFORMATVALUES
	Public Enum IDSETFORMATVALUES As Integer
		Dynamic = 1
		[Static] = 2
	End Enum

	' Nullable property member: _ONLYSHOWMYQUERIES
	' None Allowed
	Private _ONLYSHOWMYQUERIES As Nullable(Of Boolean)

	' Nullable property member: _SITEID
	' None Allowed
	Private _SITEID As Nullable(Of Guid)

	' Nullable property member: _INCLUDEINACTIVE
	' None Allowed
	Private _INCLUDEINACTIVE As Nullable(Of Boolean)

	Public Property NAME As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property

	Public Property RECORDTYPE As String
		Get
			Return _RECORDTYPE
		End Get
		Set(ByVal value As String)
			_RECORDTYPE = value
		End Set
	End Property

	Public Property IDSETFORMAT As SelectionSearchByRecordTypeFilterData.IDSETFORMATVALUES
		Get
			Return _IDSETFORMAT
		End Get
		Set(ByVal value As SelectionSearchByRecordTypeFilterData.IDSETFORMATVALUES)
			_IDSETFORMAT = value
		End Set
	End Property

	''' <summary>
	''' Nothing, True and False are three distinct states; only Nothing makes v Nothing in
	''' BuildDataFormItemForFilter.
	''' </summary>
	Public Property ONLYSHOWMYQUERIES As Nullable(Of Boolean)
		Get
			Return _ONLYSHOWMYQUERIES
		End Get
		Set(ByVal value As Nullable(Of Boolean))
			_ONLYSHOWMYQUERIES = value
		End Set
	End Property

	Public Property SITEID As Nullable(Of Guid)
		Get
			Return _SITEID
		End Get
		Set(ByVal value As Nullable(Of Guid))
			_SITEID = value
		End Set
	End Property

	Public Property INCLUDEINACTIVE As Nullable(Of Boolean)
		Get
			Return _INCLUDEINACTIVE
		End Get
		Set(ByVal value As Nullable(Of Boolean))
			_INCLUDEINACTIVE = value
		End Set
	End Property

	Friend Function BuildDataFormItemForFilter As DataFormItem
		Dim fi As DataFormItem = New DataFormItem
		Dim v As Object = Nothing

		v = NAME
		fi.SetValueIfNotNull("NAME", v)

		v = RECORDTYPE
		fi.SetValueIfNotNull("RECORDTYPE", v)

		' The boxed enum is never Nothing, so this key is offered a value on every call, which is
		' 0 if IDSETFORMAT was never assigned.
		v = IDSETFORMAT
		fi.SetValueIfNotNull("IDSETFORMAT", v)

		v = ONLYSHOWMYQUERIES
		fi.SetValueIfNotNull("ONLYSHOWMYQUERIES", v)

		v = SITEID
		fi.SetValueIfNotNull("SITEID", v)

		v = INCLUDEINACTIVE
		fi.SetValueIfNotNull("INCLUDEINACTIVE", v)

		' When no value was stored, the request goes out with Filter set to Nothing rather than
		' carrying an empty item.
		If ((fi.Values Is Nothing) OrElse (fi.Values.Count = 0)) Then
			Return Nothing
		End If

		Return fi
	End Function

End Class

End Namespace
