' Holds the name and address criteria for an organization duplicate search. It builds the
' DataFormItem that OrganizationDuplicateSearch.GetIDs places on its request. All three fields are
' strings with no default, so an untouched instance passes only Nothing values.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.Constituent
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class OrganizationDuplicateSearchFilterData

		Private _NAME As String

		''' <summary>
		''' The two address values use keys with the ADDRESS_ prefix. The literal keys in
		''' BuildDataFormItemForFilter must match these names by hand.
		''' </summary>
		Private _ADDRESS_POSTCODE As String

		Private _ADDRESS_ADDRESSBLOCK As String

		Public Property NAME As String
			Get
				Return Me._NAME
			End Get
			Set(ByVal value As String)
				Me._NAME = value
			End Set
		End Property

		Public Property ADDRESS_POSTCODE As String
			Get
				Return Me._ADDRESS_POSTCODE
			End Get
			Set(ByVal value As String)
				Me._ADDRESS_POSTCODE = value
			End Set
		End Property

		Public Property ADDRESS_ADDRESSBLOCK As String
			Get
				Return Me._ADDRESS_ADDRESSBLOCK
			End Get
			Set(ByVal value As String)
				Me._ADDRESS_ADDRESSBLOCK = value
			End Set
		End Property

		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim dfi As New DataFormItem
			Dim value As Object = Nothing
			value = Me.NAME
			dfi.SetValueIfNotNull("NAME", value)
			value = Me.ADDRESS_POSTCODE
			dfi.SetValueIfNotNull("ADDRESS_POSTCODE", value)
			value = Me.ADDRESS_ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", value)
			' An item holding no values becomes Nothing. GetIDs then assigns Nothing to
			' request.Filter rather than sending an empty item.
			If (dfi.Values Is Nothing) OrElse (dfi.Values.Count = 0) Then
				Return Nothing
			Else
				Return dfi
			End If
		End Function
	End Class
End Namespace
