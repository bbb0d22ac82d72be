Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.Address
	''' <summary>
	''' Static wrapper for the address search list. SpecId is fixed, so every request built here
	''' targets the same search.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AddressSearch

		Private Sub New()
		End Sub


		''' <summary>
		''' ReadOnly and set once when the type loads. Other search classes here use their own
		''' values, so copying a request between them changes which search runs.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("d89624d3-b72a-4114-b3d2-c17fd01f8566")

		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property


		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As SearchListLoadRequest
			Return SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' A Nothing filter leaves req.Filter unset. A filter whose fields are all Nothing sets
		''' req.Filter to Nothing, because BuildDataFormItemForFilter returns Nothing then.
		''' </summary>
		Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal filter As AddressSearchFilterData) As String()
			Dim req As SearchListLoadRequest = CreateRequest(provider)
			If filter IsNot Nothing Then
				req.Filter = filter.BuildDataFormItemForFilter()
			End If
			Return GetIDs(provider, req)
		End Function

		''' <summary>
		''' Only the IDs of the matching records come back, as strings. Load each record separately
		''' for more detail.
		''' </summary>
		Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal request As SearchListLoadRequest) As String()
			Return SearchListServices.GetSearchResultIDs(provider, request)
		End Function
	End Class

	''' <summary>
	''' Filter fields for AddressSearch. A property left Nothing is left out of the request, not
	''' sent as a blank value.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class AddressSearchFilterData

		Public Property KEYNAME() As String
			' Object properties should generally be passed in one of the following formats (unless there is a good reason not to):
			'   INTEGER: EQUALS
			'   STRING:  { STARTSWITH, CONTAINS }
			Get
				Return _KEYNAME
			End Get
			Set(value As String)
				_KEYNAME = Value
			End Set
		End Property
		Private _KEYNAME As String

		Public Property FIRSTNAME() As String
			' Object properties should generally be passed in one of the following formats (unless there is a good reason not to):
			'   INTEGER: EQUALS
			'   STRING:  { STARTSWITH, CONTAINS }
			Get
				Return _FIRSTNAME
			End Get
			Set(value As String)
				_FIRSTNAME = Value
			End Set
		End Property
		Private _FIRSTNAME As String

		Public Property LOOKUPID() As String
			' Object properties should generally be passed in one of the following formats (unless there is a good reason not to):
			'   INTEGER: EQUALS
			'   STRING:  { STARTSWITH, CONTAINS }
			Get
				Return _LOOKUPID
			End Get
			Set(value As String)
				_LOOKUPID = Value
			End Set
		End Property
		Private _LOOKUPID As String

		Public Property ADDRESSBLOCK() As String
			' Object properties should generally be passed in one of the following formats (unless there is a good reason not to):
			'   INTEGER: EQUALS
			'   STRING:  { STARTSWITH, CONTAINS }
			Get
				Return _ADDRESSBLOCK
			End Get
			Set(value As String)
				_ADDRESSBLOCK = Value
			End Set
		End Property
		Private _ADDRESSBLOCK As String

		Public Property CITY() As String
			' Object properties should generally be passed in one of the following formats (unless there is a good reason not to):
			'   INTEGER: EQUALS
			'   STRING:  { STARTSWITH, CONTAINS }
			Get
				Return _CITY
			End Get
			Set(value As String)
				_CITY = Value
			End Set
		End Property
		Private _CITY As String

		''' <summary>
		''' Nothing means no state filter, since an unset Nullable boxes to Nothing and is skipped.
		''' </summary>
		Public Property STATEID() As System.Nullable(Of Guid)
			Get
				Return _STATEID
			End Get
			Set(value As System.Nullable(Of Guid))
				_STATEID = Value
			End Set
		End Property
		Private _STATEID As System.Nullable(Of Guid)

		Public Property POSTCODE() As String
			' Object properties should generally be passed in one of the following formats (unless there is a good reason not to):
			'   INTEGER: EQUALS
			'   STRING:  { STARTSWITH, CONTAINS }
			Get
				Return _POSTCODE
			End Get
			Set(value As String)
				_POSTCODE = Value
			End Set
		End Property
		Private _POSTCODE As String

		Public Property COUNTRYID() As System.Nullable(Of Guid)
			Get
				Return _COUNTRYID
			End Get
			Set(value As System.Nullable(Of Guid))
				_COUNTRYID = Value
			End Set
		End Property
		Private _COUNTRYID As System.Nullable(Of Guid)

		''' <summary>
		''' Nothing leaves this field out. False is a real value and is sent, so it does not mean
		''' "no filter".
		''' </summary>
		Public Property ONLYPRIMARYADDRESS() As System.Nullable(Of Boolean)
			Get
				Return _ONLYPRIMARYADDRESS
			End Get
			Set(value As System.Nullable(Of Boolean))
				_ONLYPRIMARYADDRESS = Value
			End Set
		End Property
		Private _ONLYPRIMARYADDRESS As System.Nullable(Of Boolean)

		Public Property EXACTMATCHONLY() As System.Nullable(Of Boolean)
			Get
				Return _EXACTMATCHONLY
			End Get
			Set(value As System.Nullable(Of Boolean))
				_EXACTMATCHONLY = Value
			End Set
		End Property
		Private _EXACTMATCHONLY As System.Nullable(Of Boolean)


		''' <summary>
		''' Each value is boxed into o before it is passed. A Nullable with no value boxes to
		''' Nothing, so SetValueIfNotNull skips it. Example: with only CITY and ONLYPRIMARYADDRESS =
		''' False set, the item holds two values.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim formItemFilter As New DataFormItem()

			Dim o As Object = Nothing
			o = KEYNAME
			' The string keys are what the search receives. Renaming a property does not rename
			' its key.
			formItemFilter.SetValueIfNotNull("KEYNAME", o)
			o = FIRSTNAME
			formItemFilter.SetValueIfNotNull("FIRSTNAME", o)
			o = LOOKUPID
			formItemFilter.SetValueIfNotNull("LOOKUPID", o)
			o = ADDRESSBLOCK
			formItemFilter.SetValueIfNotNull("ADDRESSBLOCK", o)
			o = CITY
			formItemFilter.SetValueIfNotNull("CITY", o)
			o = STATEID
			formItemFilter.SetValueIfNotNull("STATEID", o)
			o = POSTCODE
			formItemFilter.SetValueIfNotNull("POSTCODE", o)
			o = COUNTRYID
			formItemFilter.SetValueIfNotNull("COUNTRYID", o)
			o = ONLYPRIMARYADDRESS
			formItemFilter.SetValueIfNotNull("ONLYPRIMARYADDRESS", o)
			o = EXACTMATCHONLY
			formItemFilter.SetValueIfNotNull("EXACTMATCHONLY", o)

			' check to see if any filter items were set, if not return Nothing
			If formItemFilter.Values Is Nothing OrElse formItemFilter.Values.Count = 0 Then
				' Callers assign this result straight to req.Filter, so an empty filter means no
				' filter is sent rather than an empty form item.
				Return Nothing
			End If

			Return formItemFilter
		End Function
	End Class

	''' <summary>
	''' Same shape as AddressSearch but a different search spec. It takes its own filter type even
	''' though the fields match.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AddressWithNameSearch

		Private Sub New()
		End Sub


		Private Shared ReadOnly _specId As System.Guid = New System.Guid("07ca8cda-8271-43b9-a1cd-8a07b14f5c79")

		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property


		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As SearchListLoadRequest
			Return SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' The Nothing handling is as in AddressSearch.GetIDs: the filter is unset, or set to
		''' Nothing when every field is Nothing.
		''' </summary>
		Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal filter As AddressWithNameSearchFilterData) As String()
			Dim req As SearchListLoadRequest = CreateRequest(provider)
			If filter IsNot Nothing Then
				req.Filter = filter.BuildDataFormItemForFilter()
			End If
			Return GetIDs(provider, req)
		End Function

		Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal request As SearchListLoadRequest) As String()
			Return SearchListServices.GetSearchResultIDs(provider, request)
		End Function
	End Class

	''' <summary>
	''' The fields and build logic match AddressSearchFilterData. The types are separate, so a
	''' change to one is not carried over to the other.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class AddressWithNameSearchFilterData

		Public Property KEYNAME() As String
			' Object properties should generally be passed in one of the following formats (unless there is a good reason not to):
			'   INTEGER: EQUALS
			'   STRING:  { STARTSWITH, CONTAINS }
			Get
				Return _KEYNAME
			End Get
			Set(value As String)
				_KEYNAME = Value
			End Set
		End Property
		Private _KEYNAME As String

		Public Property FIRSTNAME() As String
			' Object properties should generally be passed in one of the following formats (unless there is a good reason not to):
			'   INTEGER: EQUALS
			'   STRING:  { STARTSWITH, CONTAINS }
			Get
				Return _FIRSTNAME
			End Get
			Set(value As String)
				_FIRSTNAME = Value
			End Set
		End Property
		Private _FIRSTNAME As String

		Public Property LOOKUPID() As String
			' Object properties should generally be passed in one of the following formats (unless there is a good reason not to):
			'   INTEGER: EQUALS
			'   STRING:  { STARTSWITH, CONTAINS }
			Get
				Return _LOOKUPID
			End Get
			Set(value As String)
				_LOOKUPID = Value
			End Set
		End Property
		Private _LOOKUPID As String

		Public Property ADDRESSBLOCK() As String
			' Object properties should generally be passed in one of the following formats (unless there is a good reason not to):
			'   INTEGER: EQUALS
			'   STRING:  { STARTSWITH, CONTAINS }
			Get
				Return _ADDRESSBLOCK
			End Get
			Set(value As String)
				_ADDRESSBLOCK = Value
			End Set
		End Property
		Private _ADDRESSBLOCK As String

		Public Property CITY() As String
			' Object properties should generally be passed in one of the following formats (unless there is a good reason not to):
			'   INTEGER: EQUALS
			'   STRING:  { STARTSWITH, CONTAINS }
			Get
				Return _CITY
			End Get
			Set(value As String)
				_CITY = Value
			End Set
		End Property
		Private _CITY As String

		Public Property STATEID() As System.Nullable(Of Guid)
			Get
				Return _STATEID
			End Get
			Set(value As System.Nullable(Of Guid))
				_STATEID = Value
			End Set
		End Property
		Private _STATEID As System.Nullable(Of Guid)

		Public Property POSTCODE() As String
			' Object properties should generally be passed in one of the following formats (unless there is a good reason not to):
			'   INTEGER: EQUALS
			'   STRING:  { STARTSWITH, CONTAINS }
			Get
				Return _POSTCODE
			End Get
			Set(value As String)
				_POSTCODE = Value
			End Set
		End Property
		Private _POSTCODE As String

		Public Property COUNTRYID() As System.Nullable(Of Guid)
			Get
				Return _COUNTRYID
			End Get
			Set(value As System.Nullable(Of Guid))
				_COUNTRYID = Value
			End Set
		End Property
		Private _COUNTRYID As System.Nullable(Of Guid)

		Public Property ONLYPRIMARYADDRESS() As System.Nullable(Of Boolean)
			Get
				Return _ONLYPRIMARYADDRESS
			End Get
			Set(value As System.Nullable(Of Boolean))
				_ONLYPRIMARYADDRESS = Value
			End Set
		End Property
		Private _ONLYPRIMARYADDRESS As System.Nullable(Of Boolean)

		Public Property EXACTMATCHONLY() As System.Nullable(Of Boolean)
			Get
				Return _EXACTMATCHONLY
			End Get
			Set(value As System.Nullable(Of Boolean))
				_EXACTMATCHONLY = Value
			End Set
		End Property
		Private _EXACTMATCHONLY As System.Nullable(Of Boolean)


		''' <summary>
		''' Unset Nullable fields box to Nothing and are skipped. If no field is set, the result is
		''' Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim formItemFilter As New DataFormItem()

			Dim o As Object = Nothing
			o = KEYNAME
			formItemFilter.SetValueIfNotNull("KEYNAME", o)
			o = FIRSTNAME
			formItemFilter.SetValueIfNotNull("FIRSTNAME", o)
			o = LOOKUPID
			formItemFilter.SetValueIfNotNull("LOOKUPID", o)
			o = ADDRESSBLOCK
			formItemFilter.SetValueIfNotNull("ADDRESSBLOCK", o)
			o = CITY
			formItemFilter.SetValueIfNotNull("CITY", o)
			o = STATEID
			formItemFilter.SetValueIfNotNull("STATEID", o)
			o = POSTCODE
			formItemFilter.SetValueIfNotNull("POSTCODE", o)
			o = COUNTRYID
			formItemFilter.SetValueIfNotNull("COUNTRYID", o)
			o = ONLYPRIMARYADDRESS
			formItemFilter.SetValueIfNotNull("ONLYPRIMARYADDRESS", o)
			o = EXACTMATCHONLY
			formItemFilter.SetValueIfNotNull("EXACTMATCHONLY", o)

			' check to see if any filter items were set, if not return Nothing
			If formItemFilter.Values Is Nothing OrElse formItemFilter.Values.Count = 0 Then
				Return Nothing
			End If

			Return formItemFilter
		End Function
	End Class

	''' <summary>
	''' Batch variant of the address search with its own fixed SpecId and filter type.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchAddressSearch

		Private Sub New()
		End Sub


		Private Shared ReadOnly _specId As System.Guid = New System.Guid("fae5df39-ff3b-4304-a8f4-e91c89a4b585")

		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property


		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As SearchListLoadRequest
			Return SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' A Nothing filter leaves req.Filter unset, so the search runs without filter values.
		''' </summary>
		Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal filter As BatchAddressSearchFilterData) As String()
			Dim req As SearchListLoadRequest = CreateRequest(provider)
			If filter IsNot Nothing Then
				req.Filter = filter.BuildDataFormItemForFilter()
			End If
			Return GetIDs(provider, req)
		End Function

		Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal request As SearchListLoadRequest) As String()
			Return SearchListServices.GetSearchResultIDs(provider, request)
		End Function
	End Class
End Namespace
