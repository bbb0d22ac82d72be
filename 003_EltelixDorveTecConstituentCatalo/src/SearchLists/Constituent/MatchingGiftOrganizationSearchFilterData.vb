' Holds the criteria for a matching-gift organization search and turns them into a DataFormItem
' for a search-list request. Callers set the properties, then BuildDataFormItemForFilter boxes
' each value in turn and passes it to SetValueIfNotNull under a fixed key. The GetIDs methods of
' the search classes in this namespace assign such a result to their request's Filter. Five fields
' start with non-Nothing defaults, so an instance nobody has touched still passes real values to
' the item. Clearing a property to Nothing passes Nothing for its key instead.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.Constituent
	''' <summary>
	''' A sealed data holder with one private backing field per property. Every field is a String or
	''' a Nullable value type, so each one can be left unset. The Serializable attribute lets an
	''' instance be serialized field by field.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class MatchingGiftOrganizationSearchFilterData

		''' <summary>
		''' Starts at 2 rather than Nothing, so a value for CONSTITUENTTYPE is passed on every build
		''' unless a caller changes it. Nothing in this class gives the number a meaning; it is only
		''' forwarded.
		''' </summary>
		Private _CONSTITUENTTYPE As Nullable(Of System.Int32) = 2

		Private _KEYNAME As String

		Private _FIRSTNAME As String

		Private _LOOKUPID As String

		Private _ADDRESSBLOCK As String

		Private _CITY As String

		''' <summary>
		''' STATEID and COUNTRYID are Nullable Guids. When unset they box to Nothing in the build
		''' step; when set they box to the Guid itself.
		''' </summary>
		Private _STATEID As Nullable(Of System.Guid)

		Private _POSTCODE As String

		Private _COUNTRYID As Nullable(Of System.Guid)

		''' <summary>
		''' Boolean options without a default have three states. Nothing passes Nothing for the key,
		''' while True and False are both passed as real values.
		''' </summary>
		Private _INCLUDEINACTIVE As Nullable(Of System.Boolean)

		Private _INCLUDEDECEASED As Nullable(Of System.Boolean)

		''' <summary>
		''' Defaults to True, so the primary-address option is passed as True unless a caller sets
		''' False or Nothing.
		''' </summary>
		Private _ONLYPRIMARYADDRESS As Nullable(Of System.Boolean) = True

		Private _EXACTMATCHONLY As Nullable(Of System.Boolean)

		Private _ONLYPROSPECTS As Nullable(Of System.Boolean)

		Private _ONLYFUNDRAISERS As Nullable(Of System.Boolean)

		Private _ONLYSTAFF As Nullable(Of System.Boolean)

		Private _ONLYBOARDMEMBERS As Nullable(Of System.Boolean)

		Private _ONLYVOLUNTEERS As Nullable(Of System.Boolean)

		Private _ONLYMATCHINGGIFTORGANIZATIONS As Nullable(Of System.Boolean)

		Private _SSN As String

		Private _CHECKNICKNAME As Nullable(Of System.Boolean)

		Private _CHECKALIASES As Nullable(Of System.Boolean)

		Private _CHECKMERGEDCONSTITUENTS As Nullable(Of System.Boolean)

		''' <summary>
		''' Boxed to a plain DateTime when set. No range is checked here, so whatever DateTime the
		''' caller stores is forwarded as is.
		''' </summary>
		Private _MINIMUMDATE As Nullable(Of System.DateTime)

		''' <summary>
		''' INCLUDEINDIVIDUALS, INCLUDEORGANIZATIONS and INCLUDEGROUPS start at False, True and
		''' False. Unlike the other flags, these reach the item even if never set, and False is
		''' passed as a value rather than omitted.
		''' </summary>
		Private _INCLUDEINDIVIDUALS As Nullable(Of System.Boolean) = False

		Private _INCLUDEORGANIZATIONS As Nullable(Of System.Boolean) = True

		Private _INCLUDEGROUPS As Nullable(Of System.Boolean) = False

		Private _CHECKALTERNATELOOKUPIDS As Nullable(Of System.Boolean)

		Private _FUZZYSEARCHONNAME As Nullable(Of System.Boolean)

		''' <summary>
		''' Every property only reads or writes its backing field, with no validation or side
		''' effect. Any value, Nothing included, is stored exactly as given.
		''' </summary>
		Public Property CONSTITUENTTYPE As Nullable(Of System.Int32)
			Get
				Return Me._CONSTITUENTTYPE
			End Get
			Set(ByVal value As Nullable(Of System.Int32))
				Me._CONSTITUENTTYPE = value
			End Set
		End Property

		Public Property KEYNAME As String
			Get
				Return Me._KEYNAME
			End Get
			Set(ByVal value As String)
				Me._KEYNAME = value
			End Set
		End Property

		Public Property FIRSTNAME As String
			Get
				Return Me._FIRSTNAME
			End Get
			Set(ByVal value As String)
				Me._FIRSTNAME = value
			End Set
		End Property

		Public Property LOOKUPID As String
			Get
				Return Me._LOOKUPID
			End Get
			Set(ByVal value As String)
				Me._LOOKUPID = value
			End Set
		End Property

		Public Property ADDRESSBLOCK As String
			Get
				Return Me._ADDRESSBLOCK
			End Get
			Set(ByVal value As String)
				Me._ADDRESSBLOCK = value
			End Set
		End Property

		Public Property CITY As String
			Get
				Return Me._CITY
			End Get
			Set(ByVal value As String)
				Me._CITY = value
			End Set
		End Property

		Public Property STATEID As Nullable(Of System.Guid)
			Get
				Return Me._STATEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._STATEID = value
			End Set
		End Property

		Public Property POSTCODE As String
			Get
				Return Me._POSTCODE
			End Get
			Set(ByVal value As String)
				Me._POSTCODE = value
			End Set
		End Property

		Public Property COUNTRYID As Nullable(Of System.Guid)
			Get
				Return Me._COUNTRYID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._COUNTRYID = value
			End Set
		End Property

		Public Property INCLUDEINACTIVE As Nullable(Of System.Boolean)
			Get
				Return Me._INCLUDEINACTIVE
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._INCLUDEINACTIVE = value
			End Set
		End Property

		Public Property INCLUDEDECEASED As Nullable(Of System.Boolean)
			Get
				Return Me._INCLUDEDECEASED
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._INCLUDEDECEASED = value
			End Set
		End Property

		Public Property ONLYPRIMARYADDRESS As Nullable(Of System.Boolean)
			Get
				Return Me._ONLYPRIMARYADDRESS
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._ONLYPRIMARYADDRESS = value
			End Set
		End Property

		Public Property EXACTMATCHONLY As Nullable(Of System.Boolean)
			Get
				Return Me._EXACTMATCHONLY
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._EXACTMATCHONLY = value
			End Set
		End Property

		Public Property ONLYPROSPECTS As Nullable(Of System.Boolean)
			Get
				Return Me._ONLYPROSPECTS
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._ONLYPROSPECTS = value
			End Set
		End Property

		Public Property ONLYFUNDRAISERS As Nullable(Of System.Boolean)
			Get
				Return Me._ONLYFUNDRAISERS
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._ONLYFUNDRAISERS = value
			End Set
		End Property

		Public Property ONLYSTAFF As Nullable(Of System.Boolean)
			Get
				Return Me._ONLYSTAFF
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._ONLYSTAFF = value
			End Set
		End Property

		Public Property ONLYBOARDMEMBERS As Nullable(Of System.Boolean)
			Get
				Return Me._ONLYBOARDMEMBERS
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._ONLYBOARDMEMBERS = value
			End Set
		End Property

		Public Property ONLYVOLUNTEERS As Nullable(Of System.Boolean)
			Get
				Return Me._ONLYVOLUNTEERS
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._ONLYVOLUNTEERS = value
			End Set
		End Property

		Public Property ONLYMATCHINGGIFTORGANIZATIONS As Nullable(Of System.Boolean)
			Get
				Return Me._ONLYMATCHINGGIFTORGANIZATIONS
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._ONLYMATCHINGGIFTORGANIZATIONS = value
			End Set
		End Property

		Public Property SSN As String
			Get
				Return Me._SSN
			End Get
			Set(ByVal value As String)
				Me._SSN = value
			End Set
		End Property

		Public Property CHECKNICKNAME As Nullable(Of System.Boolean)
			Get
				Return Me._CHECKNICKNAME
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._CHECKNICKNAME = value
			End Set
		End Property

		Public Property CHECKALIASES As Nullable(Of System.Boolean)
			Get
				Return Me._CHECKALIASES
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._CHECKALIASES = value
			End Set
		End Property

		Public Property CHECKMERGEDCONSTITUENTS As Nullable(Of System.Boolean)
			Get
				Return Me._CHECKMERGEDCONSTITUENTS
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._CHECKMERGEDCONSTITUENTS = value
			End Set
		End Property

		Public Property MINIMUMDATE As Nullable(Of System.DateTime)
			Get
				Return Me._MINIMUMDATE
			End Get
			Set(ByVal value As Nullable(Of System.DateTime))
				Me._MINIMUMDATE = value
			End Set
		End Property

		Public Property INCLUDEINDIVIDUALS As Nullable(Of System.Boolean)
			Get
				Return Me._INCLUDEINDIVIDUALS
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._INCLUDEINDIVIDUALS = value
			End Set
		End Property

		Public Property INCLUDEORGANIZATIONS As Nullable(Of System.Boolean)
			Get
				Return Me._INCLUDEORGANIZATIONS
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._INCLUDEORGANIZATIONS = value
			End Set
		End Property

		Public Property INCLUDEGROUPS As Nullable(Of System.Boolean)
			Get
				Return Me._INCLUDEGROUPS
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._INCLUDEGROUPS = value
			End Set
		End Property

		Public Property CHECKALTERNATELOOKUPIDS As Nullable(Of System.Boolean)
			Get
				Return Me._CHECKALTERNATELOOKUPIDS
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._CHECKALTERNATELOOKUPIDS = value
			End Set
		End Property

		Public Property FUZZYSEARCHONNAME As Nullable(Of System.Boolean)
			Get
				Return Me._FUZZYSEARCHONNAME
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._FUZZYSEARCHONNAME = value
			End Set
		End Property

		''' <summary>
		''' Friend, so only code in this assembly can build the filter. A new DataFormItem is
		''' created on each call, so repeated calls share no state and later property changes do not
		''' alter an item already returned.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim dfi As New DataFormItem
			' One Object variable is reused for every property. Assigning a Nullable to it boxes
			' it: an unset Nullable becomes Nothing, and a set one becomes the plain Int32, Guid,
			' Boolean or DateTime, not a Nullable wrapper.
			Dim value As Object = Nothing
			value = Me.CONSTITUENTTYPE
			' The key strings are literals kept apart from the property names. Renaming a property
			' does not rename its key, so the two must be kept in step by hand.
			dfi.SetValueIfNotNull("CONSTITUENTTYPE", value)
			value = Me.KEYNAME
			dfi.SetValueIfNotNull("KEYNAME", value)
			value = Me.FIRSTNAME
			dfi.SetValueIfNotNull("FIRSTNAME", value)
			value = Me.LOOKUPID
			dfi.SetValueIfNotNull("LOOKUPID", value)
			value = Me.ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESSBLOCK", value)
			value = Me.CITY
			dfi.SetValueIfNotNull("CITY", value)
			value = Me.STATEID
			dfi.SetValueIfNotNull("STATEID", value)
			value = Me.POSTCODE
			dfi.SetValueIfNotNull("POSTCODE", value)
			value = Me.COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", value)
			value = Me.INCLUDEINACTIVE
			dfi.SetValueIfNotNull("INCLUDEINACTIVE", value)
			value = Me.INCLUDEDECEASED
			dfi.SetValueIfNotNull("INCLUDEDECEASED", value)
			value = Me.ONLYPRIMARYADDRESS
			dfi.SetValueIfNotNull("ONLYPRIMARYADDRESS", value)
			value = Me.EXACTMATCHONLY
			dfi.SetValueIfNotNull("EXACTMATCHONLY", value)
			value = Me.ONLYPROSPECTS
			dfi.SetValueIfNotNull("ONLYPROSPECTS", value)
			value = Me.ONLYFUNDRAISERS
			dfi.SetValueIfNotNull("ONLYFUNDRAISERS", value)
			value = Me.ONLYSTAFF
			dfi.SetValueIfNotNull("ONLYSTAFF", value)
			value = Me.ONLYBOARDMEMBERS
			dfi.SetValueIfNotNull("ONLYBOARDMEMBERS", value)
			value = Me.ONLYVOLUNTEERS
			dfi.SetValueIfNotNull("ONLYVOLUNTEERS", value)
			value = Me.ONLYMATCHINGGIFTORGANIZATIONS
			dfi.SetValueIfNotNull("ONLYMATCHINGGIFTORGANIZATIONS", value)
			value = Me.SSN
			dfi.SetValueIfNotNull("SSN", value)
			value = Me.CHECKNICKNAME
			dfi.SetValueIfNotNull("CHECKNICKNAME", value)
			value = Me.CHECKALIASES
			dfi.SetValueIfNotNull("CHECKALIASES", value)
			value = Me.CHECKMERGEDCONSTITUENTS
			dfi.SetValueIfNotNull("CHECKMERGEDCONSTITUENTS", value)
			value = Me.MINIMUMDATE
			dfi.SetValueIfNotNull("MINIMUMDATE", value)
			value = Me.INCLUDEINDIVIDUALS
			dfi.SetValueIfNotNull("INCLUDEINDIVIDUALS", value)
			value = Me.INCLUDEORGANIZATIONS
			dfi.SetValueIfNotNull("INCLUDEORGANIZATIONS", value)
			value = Me.INCLUDEGROUPS
			dfi.SetValueIfNotNull("INCLUDEGROUPS", value)
			value = Me.CHECKALTERNATELOOKUPIDS
			dfi.SetValueIfNotNull("CHECKALTERNATELOOKUPIDS", value)
			value = Me.FUZZYSEARCHONNAME
			dfi.SetValueIfNotNull("FUZZYSEARCHONNAME", value)
			' With the defaults in place, the item is not empty. For example, a new instance with
			' only KEYNAME set passes six non-Nothing values: CONSTITUENTTYPE 2, KEYNAME,
			' ONLYPRIMARYADDRESS True, and the three INCLUDE flags. An item without values is
			' returned as Nothing, so the request's filter stays unset instead of carrying an
			' empty item.
			If (dfi.Values Is Nothing) OrElse (dfi.Values.Count = 0) Then
				Return Nothing
			Else
				Return dfi
			End If
		End Function

	End Class
End Namespace
