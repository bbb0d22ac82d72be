' Holds the five filter values for the import selection list and packs them into a DataFormItem
' for the list request. Each value is boxed into one reused Object and handed to SetValueIfNotNull
' under its parameter name. The method returns Nothing when the resulting item has no values.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes


Namespace DataLists.TopLevel

#Region "Class to hold all filter values"

	<Serializable()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportSelectionListFilterData

		Public Enum SITEFILTERMODEVALUES
			All_Sites = 0
			My_Site = 1
			My_SiteS_Branch = 2
			Selected_Sites = 3
		End Enum

		Private _NAME As String
		Private _RECORDTYPEID As Nullable(Of Guid)
		Private _QUERYCATEGORYCODEID As Nullable(Of Guid)
		Private _ONLYSHOWMYSELECTIONS As Nullable(Of Boolean)
		''' <summary>
		''' All_Sites is also the enum's zero value, so the initializer matches the default; because
		''' the field is a value type it is never Nothing.
		''' </summary>
		Private _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites

		''' <summary>NAME filter property</summary>
		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set(ByVal value As String)
				_NAME = value
			End Set
		End Property

		''' <summary>RECORDTYPEID filter property</summary>
		Public Property RECORDTYPEID() As Nullable(Of Guid)
			Get
				Return _RECORDTYPEID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_RECORDTYPEID = value
			End Set
		End Property

		''' <summary>QUERYCATEGORYCODEID filter property</summary>
		Public Property QUERYCATEGORYCODEID() As Nullable(Of Guid)
			Get
				Return _QUERYCATEGORYCODEID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_QUERYCATEGORYCODEID = value
			End Set
		End Property

		''' <summary>ONLYSHOWMYSELECTIONS filter property</summary>
		Public Property ONLYSHOWMYSELECTIONS() As Nullable(Of Boolean)
			Get
				Return _ONLYSHOWMYSELECTIONS
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_ONLYSHOWMYSELECTIONS = value
			End Set
		End Property

		''' <summary>SITEFILTERMODE filter property</summary>
		Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
			Get
				Return _SITEFILTERMODE
			End Get
			Set(ByVal value As SITEFILTERMODEVALUES)
				_SITEFILTERMODE = value
			End Set
		End Property

		Friend Function BuildDataFormItemForFilter() As DataForms.DataFormItem

			Dim item As DataForms.DataFormItem = New DataForms.DataFormItem

			Dim filterValue As Object = Nothing
			' Example: a new filter with only NAME set to "Weekly" passes "Weekly", then Nothing
			' for RECORDTYPEID, QUERYCATEGORYCODEID and ONLYSHOWMYSELECTIONS, since an unset
			' Nullable boxes to Nothing, then All_Sites for SITEFILTERMODE.
			filterValue = NAME
			item.SetValueIfNotNull("NAME", filterValue)
			filterValue = RECORDTYPEID
			item.SetValueIfNotNull("RECORDTYPEID", filterValue)
			filterValue = QUERYCATEGORYCODEID
			item.SetValueIfNotNull("QUERYCATEGORYCODEID", filterValue)
			filterValue = ONLYSHOWMYSELECTIONS
			item.SetValueIfNotNull("ONLYSHOWMYSELECTIONS", filterValue)
			filterValue = SITEFILTERMODE
			item.SetValueIfNotNull("SITEFILTERMODE", filterValue)

			' SITEFILTERMODE is never Nothing, so whether this branch is reached depends on how
			' SetValueIfNotNull fills Values.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing
			End If

			Return item


		End Function

	End Class

#End Region

End Namespace
