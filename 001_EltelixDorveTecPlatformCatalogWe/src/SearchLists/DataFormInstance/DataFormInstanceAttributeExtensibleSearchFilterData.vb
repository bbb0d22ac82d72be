' Builds the search filter as a DataFormItem with NAME, ATTRIBUTERECORDTYPEID and MODE entries,
' which DataFormInstanceAttributeExtensibleSearch sets as the request filter.
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.DataFormInstance

	<Serializable,CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class DataFormInstanceAttributeExtensibleSearchFilterData

		''' <summary>
		''' View is 0, so it is the value of MODE on a new filter.
		''' </summary>
		Enum MODEVALUES
			Add = 2
			Edit = 1
			View = 0
		End Enum

		Public Property NAME As String
		Public Property ATTRIBUTERECORDTYPEID As Guid?
		''' <summary>
		''' A non-nullable enum, so the boxed value passed for MODE is never Nothing; left unset, it
		''' is View.
		''' </summary>
		Public Property MODE As MODEVALUES

		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As New DataFormItem()
			Dim oValue As Object = Nothing
			' Set StringProperty value.
			oValue = NAME
			item.SetValueIfNotNull("NAME", oValue)
			' Set GuidProperty value.
			oValue = ATTRIBUTERECORDTYPEID
			item.SetValueIfNotNull("ATTRIBUTERECORDTYPEID", oValue)
			' Set SingleSelectorProperty value.
			oValue = MODE
			' MODE is boxed as the enum, not as an Integer.
			item.SetValueIfNotNull("MODE", oValue)
			' An item with no values comes back as Nothing.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing
			End If
			Return item
		End Function

	End Class

End Namespace
