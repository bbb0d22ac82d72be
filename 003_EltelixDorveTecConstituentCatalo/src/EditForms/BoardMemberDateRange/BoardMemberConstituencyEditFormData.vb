Namespace EditForms.BoardMemberDateRange
''' <summary>
''' Holds the two dates of the board member date range form. Either date may be absent, which is
''' kept as a Nullable with no value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BoardMemberConstituencyEditFormData
	Inherits Eltelix.DorveTec.WebAPI.EditFormData

#Region " Constructors "

	Public Sub New()
		' No record ID is passed, so this instance stands for data not yet tied to a stored
		' record.
		MyBase.New(CType(Nothing, String))
	End Sub

	Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		' request is read before any check, so it must not be Nothing. A Nothing reply, or a reply
		' without a DataFormItem, leaves both dates unset.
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
			Return BoardMemberConstituencyEditForm.SpecId
		End Get
	End Property

	Public Property DATEFROM() As Nullable(Of DateTime)

	Public Property DATETO() As Nullable(Of DateTime)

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

		Dim dtValue As Nullable(Of DateTime)

#End Region

		' A field is only overwritten when the item yields it, so a field absent from the item
		' keeps its current value.
		If dfi.TryGetValueForPropertyAssignment("DATEFROM", dtValue) Then
			DATEFROM = dtValue
		End If

		If dfi.TryGetValueForPropertyAssignment("DATETO", dtValue) Then
			DATETO = dtValue
		End If

	End Sub

	''' <summary>
	''' Builds the data form item that will be used to save the data.
	''' </summary>
	Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

		Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

		'create a variant (object) variable to hold the value
		Dim objValue As Object = Nothing

		objValue = Me.DATEFROM
		' An unset date boxes to Nothing, so it reaches SetValueIfNotNull as Nothing rather than
		' as a default date.
		dataFormItem.SetValueIfNotNull("DATEFROM", objValue)
		objValue = Me.DATETO
		dataFormItem.SetValueIfNotNull("DATETO", objValue)

		Return dataFormItem

	End Function

	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		' dataFormItem must not be Nothing. SetValues reads it without the check the constructors
		' make.
		SetValues(dataFormItem)
	End Sub


#End Region


End Class
End Namespace
