Namespace EditForms.Configuration
''' <summary>
''' Holds a title description with the gender it defaults for, plus the row ID, which is Nullable
''' when there is no ID.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class TitleCodeDefaultsEditDataFormData
	Inherits Eltelix.DorveTec.WebAPI.EditFormData

#Region " Constructors "

	Public Sub New()
		MyBase.New(CType(Nothing, String))
	End Sub

	Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		' request is dereferenced before any check and must not be Nothing. A Nothing reply or
		' DataFormItem keeps every field at its default.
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
			Return TitleCodeDefaultsEditDataForm.SpecId
		End Get
	End Property

	Public Property ID() As Nullable(Of Guid)

	Public Property DESCRIPTION() As String

	Public Property GENDERCODE() As TitleCodeDefaultsEditDataFormData.GENDERCODEVALUES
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
		' Holders are cleared before each try, so a value read for one field cannot be assigned to
		' another.
		strValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then
			Me.DESCRIPTION = strValue
		End If
		byteValue = 0
		If dfi.TryGetValueForPropertyAssignment("GENDERCODE", byteValue) Then
			' The cast does not check the range. Bytes above 2 produce enum values the Codes class
			' maps to an empty description.
			Me.GENDERCODE = CType(byteValue, TitleCodeDefaultsEditDataFormData.GENDERCODEVALUES)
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
		objValue = Me.DESCRIPTION
		dataFormItem.SetValueIfNotNull("DESCRIPTION", objValue)
		' GENDERCODE always carries a value because it is not Nullable, and it defaults to Unknown
		' (0). Unset ID and DESCRIPTION reach SetValueIfNotNull as Nothing.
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
