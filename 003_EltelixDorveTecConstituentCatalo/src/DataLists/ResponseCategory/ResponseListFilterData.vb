' Holds the one optional filter value for the response list and packs it into a DataFormItem,
' which ResponseList.GetRows assigns to the request's Parameters.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.ResponseCategory
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
    Public NotInheritable Class ResponseListFilterData

        Public Property INCLUDEINACTIVE() As Nullable (Of Boolean) = True

		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim dataFormItem As DataFormItem = New DataFormItem()
			Dim value As Object = Nothing

			' INCLUDEINACTIVE defaults to True; if a caller sets it to Nothing, the boxed Nullable
			' becomes Nothing.
			value = Me.INCLUDEINACTIVE
            dataFormItem.SetValueIfNotNull("INCLUDEINACTIVE", value)

			' If there are no values, we're returning null
			If dataFormItem.Values Is Nothing OrElse dataFormItem.Values.Count = 0 Then
				Return Nothing
			Else
				Return dataFormItem
			End If
		End Function
	End Class
End Namespace
