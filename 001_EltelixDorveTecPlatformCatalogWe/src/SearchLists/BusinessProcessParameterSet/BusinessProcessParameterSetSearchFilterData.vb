' Turns the parameter set search criteria into a DataFormItem that
' BusinessProcessParameterSetSearch sets as its request filter.
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.BusinessProcessParameterSet

	<Serializable,CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class BusinessProcessParameterSetSearchFilterData

		Public Property NAME As String
		Public Property BUSINESSPROCESSCATALOGID As String
		''' <summary>
		''' Boxing a Guid? that has no value gives Nothing, so an unset SITEID reaches
		''' SetValueIfNotNull as Nothing.
		''' </summary>
		Public Property SITEID As Guid?

		''' <summary>
		''' Each property goes through the shared Object variable to SetValueIfNotNull under its own
		''' key.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As New DataFormItem()
			Dim oValue As Object = Nothing
			' Set StringProperty value.
			oValue = NAME
			item.SetValueIfNotNull("NAME", oValue)
			' Set StringListProperty value.
			oValue = BUSINESSPROCESSCATALOGID
			item.SetValueIfNotNull("BUSINESSPROCESSCATALOGID", oValue)
			' Set GuidProperty value.
			oValue = SITEID
			item.SetValueIfNotNull("SITEID", oValue)
			' An item left with no values is returned as Nothing, not as an empty DataFormItem.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing
			End If
			Return item
		End Function

	End Class

End Namespace
