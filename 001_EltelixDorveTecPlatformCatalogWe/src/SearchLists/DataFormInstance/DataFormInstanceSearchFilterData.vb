' Packs the data form instance search criteria into a DataFormItem keyed by field name, which
' DataFormInstanceSearch assigns as the request filter.
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.DataFormInstance

	<Serializable,CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0") > _
	Public NotInheritable Class DataFormInstanceSearchFilterData

		Enum MODEVALUES
			Add = 2
			Edit = 1
			View = 0
		End Enum

		''' <summary>
		''' Has the same members and values as MODEVALUES but is a separate type, so the two
		''' properties cannot be assigned to each other without a conversion.
		''' </summary>
		Enum EXCLUDEMODEVALUES
			Add = 2
			Edit = 1
			View = 0
		End Enum

		Public Property NAME As String
		Public Property RECORDTYPE As Guid?
		''' <summary>
		''' A non-nullable enum that starts as View (0), so a non-null MODE is always handed on.
		''' </summary>
		Public Property MODE As MODEVALUES

		''' <summary>
		''' Starts as True; set it to Nothing to pass Nothing for ONLYLOADED.
		''' </summary>
		Public Property ONLYLOADED As Boolean? = true
		''' <summary>
		''' Like MODE, never Nothing and View (0) when unset.
		''' </summary>
		Public Property EXCLUDEMODE As EXCLUDEMODEVALUES

		''' <summary>
		''' A new, untouched filter still hands MODE = View, ONLYLOADED = True and EXCLUDEMODE =
		''' View to SetValueIfNotNull; only NAME and RECORDTYPE are Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As New DataFormItem()
			Dim oValue As Object = Nothing
			' Set StringProperty value.
			oValue = NAME
			item.SetValueIfNotNull("NAME", oValue)
			' Set GuidProperty value.
			oValue = RECORDTYPE
			item.SetValueIfNotNull("RECORDTYPE", oValue)
			' Set SingleSelectorProperty value.
			oValue = MODE
			item.SetValueIfNotNull("MODE", oValue)
			' Set BooleanProperty value.
			oValue = ONLYLOADED
			item.SetValueIfNotNull("ONLYLOADED", oValue)
			' Set SingleSelectorProperty value.
			oValue = EXCLUDEMODE
			item.SetValueIfNotNull("EXCLUDEMODE", oValue)
			' OrElse keeps Count from being read when Values is Nothing; an item with no values is
			' returned as Nothing.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing
			End If
			Return item
		End Function

	End Class

End Namespace
