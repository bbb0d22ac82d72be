' Turns constituent search criteria into a DataFormItem keyed by field name, which
' ConstituentApplicationUserSearch sets as its request filter.
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.Constituent

	<Serializable,CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class ConstituentApplicationUserSearchFilterData

		Public Property KEYNAME As String
		Public Property FIRSTNAME As String
		Public Property FULLNAME As String
		Public Property LOOKUPID As String

		''' <summary>
		''' The four strings are passed as they are; for example, with only KEYNAME set, the other
		''' three calls receive Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As New DataFormItem()
			Dim oValue As Object = Nothing
			' Set StringProperty value.
			oValue = KEYNAME
			item.SetValueIfNotNull("KEYNAME", oValue)
			' Set StringProperty value.
			oValue = FIRSTNAME
			item.SetValueIfNotNull("FIRSTNAME", oValue)
			' Set StringProperty value.
			oValue = FULLNAME
			item.SetValueIfNotNull("FULLNAME", oValue)
			' Set StringProperty value.
			oValue = LOOKUPID
			item.SetValueIfNotNull("LOOKUPID", oValue)
			' OrElse keeps Count from being read when Values is Nothing; an item with no values is
			' returned as Nothing.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing
			End If
			Return item
		End Function

	End Class

End Namespace
