' Carries the two criteria for a merged-constituent search and packs them into a DataFormItem.
' MergedConstituentSearch.GetIDs calls BuildDataFormItemForFilter and puts the result on its
' request. Neither field has a default, so a new instance passes only Nothing values.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.Constituent
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class MergedConstituentSearchFilterData

		Private _LOOKUPID As String

		Private _FLOORDATE As Nullable(Of System.DateTime)

		Public Property LOOKUPID As String
			Get
				Return Me._LOOKUPID
			End Get
			Set(ByVal value As String)
				Me._LOOKUPID = value
			End Set
		End Property

		Public Property FLOORDATE As Nullable(Of System.DateTime)
			Get
				Return Me._FLOORDATE
			End Get
			Set(ByVal value As Nullable(Of System.DateTime))
				Me._FLOORDATE = value
			End Set
		End Property

		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim dfi As New DataFormItem
			Dim value As Object = Nothing
			value = Me.LOOKUPID
			dfi.SetValueIfNotNull("LOOKUPID", value)
			value = Me.FLOORDATE
			dfi.SetValueIfNotNull("FLOORDATE", value)
			' Nothing here means GetIDs assigns Nothing to request.Filter, not an empty item.
			If (dfi.Values Is Nothing) OrElse (dfi.Values.Count = 0) Then
				Return Nothing
			Else
				Return dfi
			End If
		End Function
	End Class
End Namespace
