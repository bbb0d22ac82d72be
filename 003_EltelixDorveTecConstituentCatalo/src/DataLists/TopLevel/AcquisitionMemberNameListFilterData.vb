' Collects the optional filter inputs for the acquisition member name list and packs them into a
' DataFormItem, which AcquisitionMemberNameList.GetRows assigns to the request's Parameters. If
' the item ends up with no values, the method returns Nothing instead.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class AcquisitionMemberNameListFilterData

		''' <summary>
		''' Constituent ID
        ''' <para/>CONSTITUENTID - CONSTITUENTID
		''' </summary>
        Public Property CONSTITUENTID() As Nullable(Of Guid)

		''' <summary>
		''' Revenue Batch
        ''' <para/>REVENUEBATCH - REVENUEBATCH
		''' </summary>
        Public Property REVENUEBATCH() As Nullable(Of Boolean) = False

		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim dataFormItem As DataFormItem = New DataFormItem()
			Dim value As Object = Nothing

			' A CONSTITUENTID that holds no value boxes to Nothing. REVENUEBATCH starts as False,
			' so it holds a value unless a caller clears it.
			value = Me.CONSTITUENTID
            dataFormItem.SetValueIfNotNull("CONSTITUENTID", value)

			value = Me.REVENUEBATCH
            dataFormItem.SetValueIfNotNull("REVENUEBATCH", value)

			' If there are no values, we're returning null
			If dataFormItem.Values Is Nothing OrElse dataFormItem.Values.Count = 0 Then
				Return Nothing
			Else
				Return dataFormItem
			End If
		End Function
	End Class
End Namespace
