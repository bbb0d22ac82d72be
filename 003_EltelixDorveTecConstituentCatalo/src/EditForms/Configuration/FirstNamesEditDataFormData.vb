Namespace EditForms.Configuration
''' <summary>
''' Holds a first name, its gender code and the row ID. ID is Nullable, so an entry that has none
''' can still be built.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class FirstNamesEditDataFormData
	Inherits Eltelix.DorveTec.WebAPI.EditFormData

#Region " Constructors "

	Public Sub New()
		MyBase.New(CType(Nothing, String))
	End Sub

	Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		' request must not be Nothing, since its RecordID is read first. A missing reply or
		' DataFormItem leaves every field at its default.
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
			Return FirstNamesEditDataForm.SpecId
		End Get
	End Property

	Public Property ID() As Nullable(Of Guid)

	Public Property FIRSTNAME() As String

	Public Property GENDERCODE() As FirstNamesEditDataFormData.GENDERCODEVALUES
	Public Enum GENDERCODEVALUES
		Unknown = 0
		Male = 1
		Female = 2
	End Enum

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

		Dim byteValue As Byte
		Dim guidValue As Guid = Guid.Empty
		Dim strValue As String = Nothing

#End Region

		If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
			Me.ID = guidValue
		End If
		' Each holder is reset before its try, so one field's value cannot carry into the next
		' field's assignment.
		strValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", strValue) Then
			Me.FIRSTNAME = strValue
		End If
		byteValue = 0
		If dfi.TryGetValueForPropertyAssignment("GENDERCODE", byteValue) Then
			' The byte is cast without a range check. A stored 3 becomes an undefined
			' GENDERCODEVALUES member, which the Codes class describes as an empty string.
			Me.GENDERCODE = CType(byteValue, FirstNamesEditDataFormData.GENDERCODEVALUES)
		End If
	End Sub

	''' <summary>
	''' Builds the data form item that will be used to save the data.
	''' </summary>
	Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

		Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

		'create a variant (object) variable to hold the value
		Dim objValue As Object = Nothing

		objValue = Me.ID
		dataFormItem.SetValueIfNotNull("ID", objValue)
		objValue = Me.FIRSTNAME
		dataFormItem.SetValueIfNotNull("FIRSTNAME", objValue)
		' GENDERCODE is not Nullable, so it always carries a value, Unknown (0) when never set. ID
		' and FIRSTNAME reach SetValueIfNotNull as Nothing when unset.
		objValue = Me.GENDERCODE
		dataFormItem.SetValueIfNotNull("GENDERCODE", objValue)

		Return dataFormItem

	End Function

	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		SetValues(dataFormItem)
	End Sub


#End Region


End Class
End Namespace
