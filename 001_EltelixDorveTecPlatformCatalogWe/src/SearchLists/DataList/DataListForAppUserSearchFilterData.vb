' Turns a single NAME criterion into a DataFormItem for DataListForAppUserSearch to use as its
' request filter.
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.DataList

	<Serializable,CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class DataListForAppUserSearchFilterData

		Public Property NAME As String

		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As New DataFormItem()
			Dim oValue As Object = Nothing
			' Set StringProperty value.
			oValue = NAME
			item.SetValueIfNotNull("NAME", oValue)
			' With NAME the only input, the item is returned as Nothing when it ends up with no
			' values.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing
			End If
			Return item
		End Function

	End Class

End Namespace
