' Carries the currency choice for the student scholarships list and converts it into the
' DataFormItem that StudentScholarshipsList.GetRows puts on the request's Parameters.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.Student
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
    Public NotInheritable Class StudentScholarshipsListFilterData

        ''' <summary>
        ''' Values do not follow declaration order: My_Base is 2, Base is 0 and Organization is 1.
        ''' My_Base is the default below.
        ''' </summary>
        Public Enum CURRENCYCODEVALUES
            My_Base = 2
            [Base] = 0
            Organization = 1
        End Enum

        Public Property CURRENCYCODE() As StudentScholarshipsListFilterData.CURRENCYCODEVALUES = CURRENCYCODEVALUES.My_Base

		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim dataFormItem As DataFormItem = New DataFormItem()
			Dim value As Object = Nothing

			' CURRENCYCODE is a plain enum, so its boxed value is never Nothing.
			value = Me.CURRENCYCODE
            dataFormItem.SetValueIfNotNull("CURRENCYCODE", value)

			' If there are no values, we're returning null
			If dataFormItem.Values Is Nothing OrElse dataFormItem.Values.Count = 0 Then
				Return Nothing
			Else
				Return dataFormItem
			End If
		End Function
	End Class
End Namespace
