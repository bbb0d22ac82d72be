' Holds the single DISPLAY value of the name-format field add form. SetValues loads it from a
' DataFormItem, and ToDataFormItem writes it back into a new item keyed to
' NameFormatFieldAddForm.SpecId.
Namespace AddForms.NameFormatField
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class NameFormatFieldAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData

		Private _DISPLAY As String

		Public Sub New()
		End Sub

		''' <summary>
		''' The request is not used. A Nothing reply, or a reply without an item, leaves DISPLAY as
		''' Nothing.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dfi)
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property DISPLAY() As String
			Get
				Return _DISPLAY
			End Get
			Set(ByVal value As String)
				_DISPLAY = value
			End Set
		End Property

		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return NameFormatFieldAddForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' DISPLAY changes only when the item yields it, so a missing field keeps the previous
		''' text. A Nothing dfi is ignored.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If dfi Is Nothing Then Return

			Dim propValue As Object = Nothing
			Dim dff As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing

			'DISPLAY
			strValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("DISPLAY", strValue)) Then
				Me.DISPLAY = strValue
			End If

		End Sub

		''' <summary>
		''' Each call builds a new item. When DISPLAY is Nothing, SetValueIfNotNull receives Nothing
		''' for that field.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

			Dim propValue As Object = Nothing

			'DISPLAY
			propValue = Nothing
			propValue = Me.DISPLAY
			dfi.SetValueIfNotNull("DISPLAY", propValue)

			Return dfi
		End Function

		''' <summary>
		''' Sends the base entry point through the same SetValues as the constructors.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

	End Class
End Namespace
