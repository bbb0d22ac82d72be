Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' <summary>
	''' Defines filter fields of data list NewKPIsList.
	''' </summary>
	<Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class NewKPIsListFilterData

		''' <summary>
		''' SHOWCODE supports the following values: All, Last_30_Days, Last_60_Days, Last_90_Days, Last_6_Months, Last_Year, Last_5_Years.
		''' </summary>
		Public Enum SHOWCODEVALUES
			''' <summary>
			''' A separate nested type, distinct from the same-named enums of the other filter
			''' classes.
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
		''' Property field SHOWCODE value associated with top level data list NewKPIsList.
		''' </summary>
		Public Property SHOWCODE As SHOWCODEVALUES = SHOWCODEVALUES.Last_30_Days
		''' <summary>
		''' Property field CONTEXTRECORDTYPEID value associated with top level data list NewKPIsList.
		''' </summary>
		Public Property CONTEXTRECORDTYPEID As System.Nullable(Of System.Guid)
		''' <summary>
		''' Property field INCLUDEALLPRODUCTS value associated with top level data list NewKPIsList.
		''' </summary>
		Public Property INCLUDEALLPRODUCTS As System.Nullable(Of Boolean)
		''' <summary>
		''' Property field DATAWINDOWOPEN value associated with top level data list NewKPIsList.
		''' </summary>
		Public Property DATAWINDOWOPEN As System.Nullable(Of Date)
		''' <summary>
		''' Property field DATAWINDOWCLOSE value associated with top level data list NewKPIsList.
		''' </summary>
		Public Property DATAWINDOWCLOSE As System.Nullable(Of Date)

		''' <summary>
		''' Builds the request parameters from the fields that hold values.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim filterItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim obj As Object = Nothing
			' SHOWCODE is not nullable, so it is always sent. A new filter uses Last_30_Days.
			obj = SHOWCODE
			filterItem.SetValueIfNotNull("SHOWCODE", obj)
			' Unset nullable fields such as CONTEXTRECORDTYPEID box to Nothing and are then left
			' out.
			obj = CONTEXTRECORDTYPEID
			filterItem.SetValueIfNotNull("CONTEXTRECORDTYPEID", obj)
			obj = INCLUDEALLPRODUCTS
			filterItem.SetValueIfNotNull("INCLUDEALLPRODUCTS", obj)
			obj = DATAWINDOWOPEN
			filterItem.SetValueIfNotNull("DATAWINDOWOPEN", obj)
			obj = DATAWINDOWCLOSE
			filterItem.SetValueIfNotNull("DATAWINDOWCLOSE", obj)
			' Nothing is returned instead of an empty item.
			If filterItem.Values Is Nothing OrElse filterItem.Values.Count = 0 Then
				Return Nothing
			End If
			Return filterItem
		End Function
	End Class
End Namespace
