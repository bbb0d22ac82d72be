Namespace EditForms.Constituency
''' <summary>
''' Holds one constituency assignment: the code ID and an optional date range. All three fields are
''' Nullable and may be absent.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituencyEditFormData
	Inherits Eltelix.DorveTec.WebAPI.EditFormData

#Region " Constructors "

	Public Sub New()
		MyBase.New(CType(Nothing, String))
	End Sub

	Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		' request must not be Nothing because its RecordID is read first. Without a reply or
		' DataFormItem, all three fields stay unset.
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
			Return ConstituencyEditForm.SpecId
		End Get
	End Property

	Public Property CONSTITUENCYCODEID() As Nullable(Of Guid)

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
		Dim guidValue As Guid = Guid.Empty

#End Region

		' Resetting before the try means CONSTITUENCYCODEID is taken only from this item's own
		' field.
		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", guidValue) Then
			Me.CONSTITUENCYCODEID = guidValue
		End If
		' Each field is assigned only when the item yields it. Absent fields keep their earlier
		' values.
		If dfi.TryGetValueForPropertyAssignment("DATEFROM", dtValue) Then
			Me.DATEFROM = dtValue
		End If
		If dfi.TryGetValueForPropertyAssignment("DATETO", dtValue) Then
			Me.DATETO = dtValue
		End If

	End Sub

	''' <summary>
	''' Builds the data form item that will be used to save the data.
	''' </summary>
	Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

		Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

		'create a variant (object) variable to hold the value
		Dim objValue As Object = Nothing

		' Unset Nullable fields box to Nothing, so they reach SetValueIfNotNull as Nothing rather
		' than as Guid.Empty or a default date.
		objValue = Me.CONSTITUENCYCODEID
		dataFormItem.SetValueIfNotNull("CONSTITUENCYCODEID", objValue)
		objValue = Me.DATEFROM
		dataFormItem.SetValueIfNotNull("DATEFROM", objValue)
		objValue = Me.DATETO
		dataFormItem.SetValueIfNotNull("DATETO", objValue)

		Return dataFormItem

	End Function

	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		' dataFormItem must not be Nothing. SetValues reads it without the check the constructors
		' perform.
		SetValues(dataFormItem)
	End Sub


#End Region


End Class
End Namespace
