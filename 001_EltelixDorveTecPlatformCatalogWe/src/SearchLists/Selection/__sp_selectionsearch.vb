' Gets result IDs from the selection search list, filtered by name, record type ID, ID-set format,
' site and two inclusion flags. SelectionSearch creates a load request for its spec ID, attaches
' the DataFormItem that SelectionSearchFilterData builds from its six properties, and sends the
' request to the search-list service. Each property is copied under a key written as a string
' literal, so renaming a property leaves the key unchanged, while editing a key string changes
' what the service receives.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.Selection

<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class SelectionSearch

	''' <summary>
	''' Passed to CreateSearchListLoadRequest for every request this class makes.
	''' </summary>
	Private Shared ReadOnly _specId As Guid = New Guid("d5e48fe3-02d9-4fff-975c-a6cb41ac8d38")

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
	Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal filter As SelectionSearchFilterData) As String()
		Dim request As SearchListLoadRequest = CreateRequest(provider)
		' A Nothing filter leaves the request's Filter untouched; otherwise Filter is replaced by
		' the built item, which may itself be Nothing.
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
Public NotInheritable Class SelectionSearchFilterData
	
	Private _NAME As String

	' Nullable property member: _RECORDTYPEID
	' None Allowed
	Private _RECORDTYPEID As Nullable(Of Guid)

	''' <summary>
	''' Unlike the Nullable fields beside it, this enum field always holds a value; it is 0 until
	''' assigned.
	''' </summary>
	Private _IDSETFORMAT As SelectionSearchFilterData.IDSETFORMATVALUES
	Public Enum IDSETFORMATVALUES As Integer
		Dynamic = 1
		[Static] = 2
	End Enum

	' Nullable property member: _SITEID
	' None Allowed
	Private _SITEID As Nullable(Of Guid)

	' Nullable property member: _INCLUDEINACTIVE
	' None Allowed
	Private _INCLUDEINACTIVE As Nullable(Of Boolean)

	' Nullable property member: _LOADALLTYPES
	' None Allowed
	Private _LOADALLTYPES As Nullable(Of Boolean)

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

	Public Property IDSETFORMAT As SelectionSearchFilterData.IDSETFORMATVALUES
		Get
			Return _IDSETFORMAT
		End Get
		Set(ByVal value As SelectionSearchFilterData.IDSETFORMATVALUES)
			_IDSETFORMAT = value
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

	Public Property LOADALLTYPES As Nullable(Of Boolean)
		Get
			Return _LOADALLTYPES
		End Get
		Set(ByVal value As Nullable(Of Boolean))
			_LOADALLTYPES = value
		End Set
	End Property

	Friend Function BuildDataFormItemForFilter As DataFormItem
		Dim fi As DataFormItem = New DataFormItem
		Dim v As Object = Nothing

		v = NAME
		fi.SetValueIfNotNull("NAME", v)

		v = RECORDTYPEID
		fi.SetValueIfNotNull("RECORDTYPEID", v)

		' Boxing an enum never gives Nothing, so IDSETFORMAT reaches SetValueIfNotNull as a real
		' value on every call, for example 0 when the property was never set.
		v = IDSETFORMAT
		fi.SetValueIfNotNull("IDSETFORMAT", v)

		v = SITEID
		fi.SetValueIfNotNull("SITEID", v)

		v = INCLUDEINACTIVE
		fi.SetValueIfNotNull("INCLUDEINACTIVE", v)

		v = LOADALLTYPES
		fi.SetValueIfNotNull("LOADALLTYPES", v)

		' Every unset Nullable or String property made v Nothing above. This check decides whether
		' the request carries a filter item at all.
		If ((fi.Values Is Nothing) OrElse (fi.Values.Count = 0)) Then
			Return Nothing
		End If

		Return fi
	End Function

End Class

End Namespace
