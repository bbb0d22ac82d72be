' Holds the fields of the constituent interaction attachment edit form and moves them between a
' DataFormItem and typed properties. The reply and item constructors fill the properties through
' SetValues, and the XML constructor passes parsing to the base class. ToDataFormItem goes the
' other way and builds a fresh item for saving. DataFormInstanceID links this data object to
' ConstituentInteractionAttachmentEditForm.SpecId.
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentInteractionAttachment
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentInteractionAttachmentEditFormData
		Inherits EditFormData

		''' <summary>
		''' Starts with no record ID and every field Nothing.
		''' </summary>
		Public Sub New()
			MyBase.New(Nothing)
		End Sub

		''' <summary>
		''' Takes the record ID from the request even when the reply or its item is missing, and in
		''' that case leaves every field Nothing.
		''' </summary>
		Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		Public Sub New(dfi As DataFormItem)
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub

		Public Sub New(dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property HEADERCONTENTKEY As String
		Public Property TITLE As String
		Public Property DATEENTERED As Date?
		Public Property AUTHORID As Guid?
		Public Property [FILE] As Byte()
		Public Property FILENAME As String
		Public Property DISPLAYEDFILENAME As String
		Public Property FILECHANGED As Boolean?
		Public Property ATTACHMENTTYPECODEID As Guid?

		''' <summary>
		''' Returns the edit form's shared SpecId, so this data object and the form class always
		''' report the same spec.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return ConstituentInteractionAttachmentEditForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Copies each known field from dfi into its property. A field that
		''' TryGetValueForPropertyAssignment does not report leaves its property as it was, so
		''' calling this with a partial item overwrites only the fields that item carries.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)
			Dim value As Object = Nothing
			Dim fieldValue As DataFormFieldValue = Nothing
			Dim stringValue As String = Nothing

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("HEADERCONTENTKEY", stringValue) Then
				HEADERCONTENTKEY = stringValue
			End If
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("TITLE", stringValue) Then
				TITLE = stringValue
			End If
			Dim dateValue As Date? = Nothing
			If dfi.TryGetValueForPropertyAssignment("DATEENTERED", dateValue) Then
				DATEENTERED = dateValue
			End If
			Dim guidValue As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("AUTHORID", guidValue) Then
				AUTHORID = guidValue
			End If
			value = Nothing
			fieldValue = Nothing
			' FILE is read raw because it may arrive either as a string, which
			' DataListStringValueToByteArray converts to bytes, or already as a Byte array.
			' Nothing or DBNull leaves FILE unchanged.
			If dfi.TryGetValue("FILE", fieldValue) Then
				If fieldValue IsNot Nothing Then
					value = fieldValue.Value
					If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
						If TypeOf value Is String Then
							[FILE] = DataListUtility.DataListStringValueToByteArray(DirectCast(value, String))
						Else
							[FILE] = DirectCast(value, Byte())
						End If
					End If
				End If
			End If
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("FILENAME", stringValue) Then
				FILENAME = stringValue
			End If
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("DISPLAYEDFILENAME", stringValue) Then
				DISPLAYEDFILENAME = stringValue
			End If
			Dim booleanValue As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("FILECHANGED", booleanValue) Then
				FILECHANGED = booleanValue
			End If
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ATTACHMENTTYPECODEID", guidValue) Then
				ATTACHMENTTYPECODEID = guidValue
			End If
		End Sub

		''' <summary>
		''' Writes every field except HEADERCONTENTKEY into a new item. Each property is boxed into
		''' value first, so an unset Nullable such as AUTHORID becomes Nothing before
		''' SetValueIfNotNull receives it.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dataFormItemToSave As New DataFormItem
			Dim value As Object = Nothing
			value = TITLE
			dataFormItemToSave.SetValueIfNotNull("TITLE", value)
			value = DATEENTERED
			dataFormItemToSave.SetValueIfNotNull("DATEENTERED", value)
			value = AUTHORID
			dataFormItemToSave.SetValueIfNotNull("AUTHORID", value)
			value = [FILE]
			dataFormItemToSave.SetValueIfNotNull("FILE", value)
			value = FILENAME
			dataFormItemToSave.SetValueIfNotNull("FILENAME", value)
			value = DISPLAYEDFILENAME
			dataFormItemToSave.SetValueIfNotNull("DISPLAYEDFILENAME", value)
			value = FILECHANGED
			dataFormItemToSave.SetValueIfNotNull("FILECHANGED", value)
			value = ATTACHMENTTYPECODEID
			dataFormItemToSave.SetValueIfNotNull("ATTACHMENTTYPECODEID", value)

			Return dataFormItemToSave
		End Function

		''' <summary>
		''' Routes the base class's item-based fill through the same SetValues that the constructors
		''' use.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

	End Class
End Namespace
