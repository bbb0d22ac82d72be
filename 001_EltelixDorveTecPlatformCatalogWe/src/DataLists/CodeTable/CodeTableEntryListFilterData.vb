#Region " Option Statements "
Option Explicit On
Option Strict On

#End Region

#Region " Imports "

Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace DataLists.CodeTable

	''' <summary>
	''' Contains the fields that apply to the filter.
	''' </summary>
	''' <seealso cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest.Parameters"/>
	<Serializable(), _
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CodeTableEntryListFilterData

		#Region " Constructors "

		''' <summary>
		''' Initializes a new instance
		''' </summary>
		Public Sub New()

			' INCLUDEINACTIVE starts as True, so a new filter asks for inactive entries unless the
			' caller changes it.
			With Me
				._INCLUDEINACTIVE = True
			End With

		End Sub

		#End Region

		#Region " Public Properties "

		''' <summary>
		''' Nullable, so the caller can set it to Nothing and leave the parameter out of the request
		''' altogether.
		''' </summary>
		Private _INCLUDEINACTIVE As System.Nullable(Of System.Boolean)
		''' <summary>
		''' Optionally filters whether or not to include inactive items.
		''' </summary>
		''' <value>Filters whether or not to include inactive items in returned code table entries.</value>
		Public Property INCLUDEINACTIVE() As System.Nullable(Of Boolean)
			Get
				Return _INCLUDEINACTIVE
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_INCLUDEINACTIVE = value
			End Set
		End Property

		#End Region

		#Region " Friend Methods "

		''' <summary>
		''' Creates the DataFormItem for the datalist Filters.
		''' </summary>
		''' <returns></returns>
		Friend Function BuildDataFormItemForFilter() As DataFormItem

			Dim MyDataFormItem As DataFormItem = New DataFormItem()
			Dim value As Object = Nothing

			' Boxing a Nullable(Of Boolean) that has no value gives Nothing. A cleared
			' INCLUDEINACTIVE therefore reaches SetValueIfNotNull as Nothing.
			value = INCLUDEINACTIVE
			MyDataFormItem.SetValueIfNotNull("INCLUDEINACTIVE", value)

			' When no value was added, Nothing is returned instead of an empty item. For example,
			' with INCLUDEINACTIVE = Nothing the caller receives Nothing.
			If MyDataFormItem.Values Is Nothing OrElse MyDataFormItem.Values.Count = 0 Then
				Return Nothing
			Else
				Return MyDataFormItem
			End If

		End Function

		#End Region

	End Class

End Namespace
