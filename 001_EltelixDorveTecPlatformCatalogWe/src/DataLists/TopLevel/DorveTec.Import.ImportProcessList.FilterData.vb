' Holds the site filter mode for the import process list and packs it into a DataFormItem of list
' parameters, returning Nothing when that item ends up with no values.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes


Namespace DataLists.TopLevel

#Region "Class to hold all filter values"

	<Serializable()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportProcessListFilterData

		Public Enum SITEFILTERMODEVALUES
			All_Sites = 0
			My_Site = 1
			My_SiteS_Branch = 2
			Selected_Sites = 3
		End Enum

		Private _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites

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
			' SITEFILTERMODE is an enum, so boxing it never yields Nothing; a new instance passes
			' All_Sites (0).
			filterValue = SITEFILTERMODE
			item.SetValueIfNotNull("SITEFILTERMODE", filterValue)

			' Returning Nothing instead of an empty item lets the caller leave the request without
			' parameters.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing
			End If

			Return item


		End Function

	End Class

#End Region

End Namespace
