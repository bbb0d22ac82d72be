' Builds the calendar catalog search filter as a DataFormItem whose keys match the property names;
' CalendarCatalogSearch assigns it to the request.
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.CalendarCatalog

	<Serializable,CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class CalendarCatalogSearchFilterData

		Public Property NAME As String
		Public Property DESCRIPTION As String
		''' <summary>
		''' Nullable, so an unset value boxes to Nothing before it reaches SetValueIfNotNull.
		''' </summary>
		Public Property CONTEXTRECORDTYPEID As Guid?

		''' <summary>
		''' Each property is boxed into oValue and handed to SetValueIfNotNull under its own key.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As New DataFormItem()
			Dim oValue As Object = Nothing
			' Set StringProperty value.
			oValue = NAME
			item.SetValueIfNotNull("NAME", oValue)
			' Set StringProperty value.
			oValue = DESCRIPTION
			item.SetValueIfNotNull("DESCRIPTION", oValue)
			' Set GuidProperty value.
			oValue = CONTEXTRECORDTYPEID
			item.SetValueIfNotNull("CONTEXTRECORDTYPEID", oValue)
			' An item without values is returned as Nothing.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing
			End If
			Return item
		End Function

	End Class

End Namespace
