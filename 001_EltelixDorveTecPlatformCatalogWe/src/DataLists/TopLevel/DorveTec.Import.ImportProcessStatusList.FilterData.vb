' Holds the status code used to filter the import process status list and packs it into a
' DataFormItem for the list request, or Nothing if the item has no values.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes


Namespace DataLists.TopLevel

#Region "Class to hold all filter values"

	<Serializable()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportProcessStatusListFilterData

		Public Enum StatusCodeVALUES
			Completed = 0
			Running = 1
			Did_Not_Finish = 2
		End Enum

		''' <summary>
		''' With no initializer this starts at Completed (0), and the boxed enum is never Nothing,
		''' so a new filter still passes Completed.
		''' </summary>
		Private _StatusCode As StatusCodeVALUES
		Public Property StatusCode() As StatusCodeVALUES
			Get
				Return _StatusCode
			End Get
			Set(ByVal value As StatusCodeVALUES)
				_StatusCode = value
			End Set
		End Property

		Friend Function BuildDataFormItemForFilter() As DataForms.DataFormItem

			Dim item As DataForms.DataFormItem = New DataForms.DataFormItem

			Dim filterValue As Object = Nothing
			filterValue = StatusCode
			item.SetValueIfNotNull("StatusCode", filterValue)

			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing
			End If

			Return item


		End Function

	End Class

#End Region

End Namespace
