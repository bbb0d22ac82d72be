' Holds the single optional INCLUDEINACTIVE flag for CountryList and packs it into the
' DataFormItem that CountryList.GetRows uses as request parameters.
Imports System
Imports System.Diagnostics
Imports System.CodeDom.Compiler

Namespace DataLists.TopLevel


	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CountryListFilterData

		Private _INCLUDEINACTIVE As Nullable(Of Boolean)

		<DebuggerNonUserCode()> _
		Public Sub New()
			MyBase.New()
		End Sub

		Public Property INCLUDEINACTIVE() As Nullable(Of Boolean)
			Get
				Return Me._INCLUDEINACTIVE
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._INCLUDEINACTIVE = value
			End Set
		End Property

		Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim df As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim value As Object

			' With no value set, boxing the empty Nullable passes Nothing to SetValueIfNotNull.
			value = Me.INCLUDEINACTIVE
			df.SetValueIfNotNull("INCLUDEINACTIVE", value)

			If (df.Values Is Nothing) OrElse (df.Values.Count = 0) Then Return Nothing

			Return df
		End Function

	End Class 'CountryListFilterData

End Namespace
