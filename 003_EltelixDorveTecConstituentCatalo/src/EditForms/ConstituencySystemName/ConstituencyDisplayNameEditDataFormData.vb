Namespace EditForms.ConstituencySystemName
''' <summary>
''' Holds the single display name field of the constituency display name form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituencyDisplayNameEditDataFormData
	Inherits Eltelix.DorveTec.WebAPI.EditFormData

#Region " Constructors "

	Public Sub New()
		MyBase.New(CType(Nothing, String))
	End Sub

	Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		' request must not be Nothing, since RecordID is read before any check. A missing reply or
		' DataFormItem leaves DISPLAYNAME as Nothing.
		MyBase.New(request.RecordID)

		If Not reply Is Nothing Then

			If Not reply.DataFormItem Is Nothing Then
				SetValues(reply.DataFormItem)
			End If

		End If
	End Sub

	Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If dfi Is Nothing = False Then
			SetValues(dfi)
		End If
	End Sub

	''' <summary>
	''' Create the object and set its values for the given data form item XML.
	''' </summary>
	''' <param name="DataFormItemXml">The data form item xml.</param>
	Public Sub New(ByVal dataFormItemXml As String)
		Me.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

#End Region

	''' <inheritdoc />
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			Return ConstituencyDisplayNameEditDataForm.SpecId
		End Get
	End Property

	Public Property DISPLAYNAME() As String

#Region " Methods "

	''' <summary>
	''' Creates a new DataFormItem object and populates it with values
	''' from the field properties.
	''' </summary>
	''' <returns>The populated data form item.</returns>
	Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

		Return BuildDataFormItemForSave()
	End Function

	''' <summary>
	''' Set the values with the item in the DataFormItem specified.
	''' </summary>
	''' <param name="dfi">The data form item.</param>
	Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

#Region " Declarations "

		Dim objValue As Object = Nothing
		Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

		Dim strValue As String = Nothing

#End Region

		' The holder is cleared so DISPLAYNAME is only set from a value the item yields. When the
		' field is absent, the current name is kept.
		strValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("DISPLAYNAME", strValue) Then
			Me.DISPLAYNAME = strValue
		End If
	End Sub

	''' <summary>
	''' Builds the data form item that will be used to save the data.
	''' </summary>
	Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

		Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

		'create a variant (object) variable to hold the value
		Dim objValue As Object = Nothing

		objValue = Me.DISPLAYNAME
		' A DISPLAYNAME never set is Nothing and reaches SetValueIfNotNull as Nothing.
		dataFormItem.SetValueIfNotNull("DISPLAYNAME", objValue)

		Return dataFormItem

	End Function

	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		' dataFormItem must not be Nothing. SetValues does not check it, unlike the DataFormItem
		' constructor.
		SetValues(dataFormItem)
	End Sub


#End Region


End Class
End Namespace
