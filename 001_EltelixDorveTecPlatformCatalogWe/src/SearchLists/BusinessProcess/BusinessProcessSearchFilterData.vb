' Packs the business process search criteria into a DataFormItem keyed by field name, which
' BusinessProcessSearch assigns as the request filter.
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.BusinessProcess

	<Serializable,CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class BusinessProcessSearchFilterData

		Public Property NAME As String
		Public Property RECORDTYPE As String

		''' <summary>
		''' Starts as True, so even an untouched filter hands a non-null value for ONLYLOADED to
		''' SetValueIfNotNull.
		''' </summary>
		Public Property ONLYLOADED As Boolean? = true

		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As New DataFormItem()
			Dim oValue As Object = Nothing
			' Set StringProperty value.
			oValue = NAME
			item.SetValueIfNotNull("NAME", oValue)
			' Set StringProperty value.
			oValue = RECORDTYPE
			item.SetValueIfNotNull("RECORDTYPE", oValue)
			' Set BooleanProperty value.
			oValue = ONLYLOADED
			item.SetValueIfNotNull("ONLYLOADED", oValue)
			' OrElse skips the Count check when Values is Nothing, and an item with no values
			' comes back as Nothing rather than as an empty filter.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing
			End If
			Return item
		End Function

	End Class

End Namespace
