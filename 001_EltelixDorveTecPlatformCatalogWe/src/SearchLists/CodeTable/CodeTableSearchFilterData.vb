' Packs the code table search criteria into a DataFormItem that CodeTableSearch uses as the
' request filter.
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.CodeTable

	<Serializable,CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class CodeTableSearchFilterData

		Public Property NAME As String
		Public Property DBTABLENAME As String

		''' <summary>
		''' With NAME and DBTABLENAME both Nothing, each call gets Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As New DataFormItem()
			Dim oValue As Object = Nothing
			' Set StringProperty value.
			oValue = NAME
			item.SetValueIfNotNull("NAME", oValue)
			' Set StringProperty value.
			oValue = DBTABLENAME
			item.SetValueIfNotNull("DBTABLENAME", oValue)
			' No values means the method returns Nothing rather than an empty item.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing
			End If
			Return item
		End Function

	End Class

End Namespace
