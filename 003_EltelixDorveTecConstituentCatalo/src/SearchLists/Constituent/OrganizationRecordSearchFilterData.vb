' Collects the organization record search criteria and converts them to the DataFormItem that
' OrganizationRecordSearch.GetIDs sets as its request filter. The properties are plain accessors
' over nullable fields. BuildDataFormItemForFilter boxes each one into a shared Object and hands
' it to SetValueIfNotNull under a literal key. No field has a default, so unlike the matching-gift
' filter, an untouched instance contributes only Nothing values.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.Constituent
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class OrganizationRecordSearchFilterData

		Private _KEYNAME As String

		Private _LOOKUPID As String

		''' <summary>
		''' INDUSTRYCODEID and STATEID are Nullable Guids. An unset one boxes to Nothing in the
		''' build step, and a set one boxes to the Guid itself.
		''' </summary>
		Private _INDUSTRYCODEID As Nullable(Of System.Guid)

		Private _ADDRESSBLOCK As String

		Private _CITY As String

		Private _STATEID As Nullable(Of System.Guid)

		Private _POSTCODE As String

		''' <summary>
		''' INCLUDEINACTIVE and CHECKALTERNATELOOKUPIDS have three states. Nothing passes Nothing
		''' for the key, while False and True are both passed as values.
		''' </summary>
		Private _INCLUDEINACTIVE As Nullable(Of System.Boolean)

		Private _CHECKALTERNATELOOKUPIDS As Nullable(Of System.Boolean)

		Public Property KEYNAME As String
			Get
				Return Me._KEYNAME
			End Get
			Set(ByVal value As String)
				Me._KEYNAME = value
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

		Public Property INDUSTRYCODEID As Nullable(Of System.Guid)
			Get
				Return Me._INDUSTRYCODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._INDUSTRYCODEID = value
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

		Public Property INCLUDEINACTIVE As Nullable(Of System.Boolean)
			Get
				Return Me._INCLUDEINACTIVE
			End Get
			Set(ByVal value As Nullable(Of System.Boolean))
				Me._INCLUDEINACTIVE = value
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

		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim dfi As New DataFormItem
			' Reused for each property in turn. Before each SetValueIfNotNull call, it holds only
			' the property just read.
			Dim value As Object = Nothing
			value = Me.KEYNAME
			dfi.SetValueIfNotNull("KEYNAME", value)
			value = Me.LOOKUPID
			dfi.SetValueIfNotNull("LOOKUPID", value)
			value = Me.INDUSTRYCODEID
			dfi.SetValueIfNotNull("INDUSTRYCODEID", value)
			value = Me.ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESSBLOCK", value)
			value = Me.CITY
			dfi.SetValueIfNotNull("CITY", value)
			value = Me.STATEID
			dfi.SetValueIfNotNull("STATEID", value)
			value = Me.POSTCODE
			dfi.SetValueIfNotNull("POSTCODE", value)
			value = Me.INCLUDEINACTIVE
			dfi.SetValueIfNotNull("INCLUDEINACTIVE", value)
			value = Me.CHECKALTERNATELOOKUPIDS
			dfi.SetValueIfNotNull("CHECKALTERNATELOOKUPIDS", value)
			' For example, a new instance with nothing set yields an item with no values, so
			' Nothing is returned and GetIDs leaves request.Filter as Nothing instead of sending
			' an empty filter.
			If (dfi.Values Is Nothing) OrElse (dfi.Values.Count = 0) Then
				Return Nothing
			Else
				Return dfi
			End If
		End Function
	End Class
End Namespace
