Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' <summary>
	''' Defines filter fields of data list NewCodeTablesList.
	''' </summary>
	<Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class NewCodeTablesListFilterData

		''' <summary>
		''' SHOWCODE supports the following values: All, Last_30_Days, Last_60_Days, Last_90_Days, Last_6_Months, Last_Year, Last_5_Years.
		''' </summary>
		Public Enum SHOWCODEVALUES
			''' <summary>
			''' This enum is a separate type from the same-named enums in the other filter classes,
			''' even though the members match.
			''' </summary>
			All = 0
			Last_30_Days = 1
			Last_60_Days = 2
			Last_90_Days = 3
			Last_6_Months = 4
			Last_Year = 5
			Last_5_Years = 6
		End Enum

		''' <summary>
		''' Property field SHOWCODE value associated with top level data list NewCodeTablesList.
		''' </summary>
		Public Property SHOWCODE As SHOWCODEVALUES = SHOWCODEVALUES.Last_30_Days
		''' <summary>
		''' Property field INCLUDEALLPRODUCTS value associated with top level data list NewCodeTablesList.
		''' </summary>
		Public Property INCLUDEALLPRODUCTS As System.Nullable(Of Boolean)
		''' <summary>
		''' Property field DATAWINDOWOPEN value associated with top level data list NewCodeTablesList.
		''' </summary>
		Public Property DATAWINDOWOPEN As System.Nullable(Of Date)
		''' <summary>
		''' Property field DATAWINDOWCLOSE value associated with top level data list NewCodeTablesList.
		''' </summary>
		Public Property DATAWINDOWCLOSE As System.Nullable(Of Date)

		''' <summary>
		''' Builds the request parameters. This list takes no record type field.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim filterItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim obj As Object = Nothing
			' SHOWCODE cannot be Nothing, so a window is always sent. It defaults to Last_30_Days.
			obj = SHOWCODE
			filterItem.SetValueIfNotNull("SHOWCODE", obj)
			' Nullable fields box to Nothing when unset and are then skipped.
			obj = INCLUDEALLPRODUCTS
			filterItem.SetValueIfNotNull("INCLUDEALLPRODUCTS", obj)
			obj = DATAWINDOWOPEN
			filterItem.SetValueIfNotNull("DATAWINDOWOPEN", obj)
			obj = DATAWINDOWCLOSE
			filterItem.SetValueIfNotNull("DATAWINDOWCLOSE", obj)
			' Nothing is returned in place of an empty item.
			If filterItem.Values Is Nothing OrElse filterItem.Values.Count = 0 Then
				Return Nothing
			End If
			Return filterItem
		End Function
	End Class
End Namespace
