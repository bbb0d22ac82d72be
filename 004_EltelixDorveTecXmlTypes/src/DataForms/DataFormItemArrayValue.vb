Imports System.Collections.Generic
Imports System.Xml
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace DataForms

	''' <summary>
	''' Contains the value of a collection field (an array of one or more <see cref="DataFormItem"/> objects).
	''' </summary>
	<Serializable(), System.Xml.Serialization.XmlType([Namespace]:="bb_dorvetec_dataforms"), System.Xml.Serialization.XmlRoot(elementname:="DataFormItemArrayValue", [Namespace]:="bb_dorvetec_dataforms")> _
	Public NotInheritable Class DataFormItemArrayValue
		<System.Xml.Serialization.XmlArrayItem(ElementName:="DataFormItem")> _
		Public Property Items() As DataFormItem()
			Get
				Return _items
			End Get
			Set(ByVal value As DataFormItem())
				_items = value
			End Set
		End Property
		Private _items() As DataFormItem

		''' <summary>Creates an empty instance.</summary>
		Public Sub New()
			_items = New DataFormItem() {}
		End Sub

		''' <summary>Creates an instance with the given items.</summary>
		Public Sub New(ByVal items() As DataFormItem)
			_items = items
		End Sub

		''' <summary>
		''' Produces a "collection" field XML fragment in the form expected by the WebAPI.
		''' </summary>
		''' <param name="formField">The form field containing the collection descriptor.</param>
		Public Function ToCollectionFieldXml(ByVal formField As FormField) As String
			Return ToCollectionFieldXml(formField.FieldID, formField.CollectionDescriptor)
		End Function

		''' <summary>
		''' Produces a "collection" field XML fragment in the form expected by the WebAPI.
		''' </summary>
		Public Function ToCollectionFieldXml(ByVal fieldName As String, ByVal descriptor As CollectionFieldDescriptor) As String
			Return DataFormFieldValue.BuildCollectionFieldXml(fieldName, Me, descriptor)
		End Function

		''' <summary>
		''' Accepts either the wrapper or a bare DataFormItem array. Nothing or any other type gives
		''' Nothing.
		''' </summary>
		Public Shared Function GetDataFormItemsFromFieldValue(ByVal value As Object) As DataFormItem()
			If value Is Nothing Then Return Nothing

			Dim valueArray As DataFormItemArrayValue = TryCast(value, DataFormItemArrayValue)
			If valueArray IsNot Nothing Then Return valueArray.Items

			Return TryCast(value, DataFormItem())
		End Function

		''' <summary>
		''' Only the wrapper is accepted; a bare DataFormItem array gives Nothing here.
		''' </summary>
		Public Shared Function GetDataFormItemArrayFromFieldValue(ByVal value As Object) As DataFormItemArrayValue
			If value Is Nothing Then Return Nothing

			Return TryCast(value, DataFormItemArrayValue)
		End Function


		''' <summary>
		''' Parses the supplied collection value XML to instantiate a DataFormItemArrayValue instance
		''' </summary>
		Public Shared Function Parse(ByVal collectionXml As String, ByVal parentFormFields() As FormField) As DataFormItemArrayValue
			' Unlike TryParse, a Nothing argument throws. Every other failure becomes a
			' FormatException that carries the XML text.
			If collectionXml Is Nothing Then Throw New ArgumentNullException("collectionXml")
			If parentFormFields Is Nothing Then Throw New ArgumentNullException("parentFormFields")

			Dim result As DataFormItemArrayValue = Nothing

			If DataFormItemArrayValue.TryParse(collectionXml, parentFormFields, result) Then
				Return result
			End If

			Throw New FormatException(String.Format("The following XML could not be deserialized into a DataFormItemArrayValue instance:{0}{1}", vbCrLf, collectionXml))
		End Function

		''' <summary>
		''' Finds a child element named after the field, ignoring case. A missing child gives
		''' Nothing. A nested collection is parsed recursively, and if that parse fails the value
		''' becomes Nothing with no error raised. XML fields keep their inner markup, while other
		''' types use only the text.
		''' </summary>
		Private Shared Function DeserializeValuesByChildNode(ByVal node As XmlNode, ByVal collectionField As FormField, ByVal nestedFields() As FormField) As Object
			Dim childNode As System.Xml.XmlNode = FindNode(node.ChildNodes, collectionField.FieldID)
			Dim value As Object = Nothing
			If childNode IsNot Nothing Then
				If collectionField.CollectionDescriptor IsNot Nothing Then
					Dim subCollection As DataFormItemArrayValue = Nothing

					If DataFormItemArrayValue.TryParse(childNode.ChildNodes, collectionField.FieldID, nestedFields, subCollection) Then
						value = subCollection
					Else
						value = Nothing
					End If
				ElseIf collectionField.DataType = FormFieldDataType.XML Then
					value = TypedValue(childNode.InnerXml, collectionField.DataType)
				ElseIf collectionField.DataType = FormFieldDataType.XML Then
					value = childNode.InnerXml
				Else
					value = TypedValue(childNode.InnerText, collectionField.DataType)
				End If
			Else
				value = Nothing
			End If
			Return value
		End Function
		''' <summary>
		''' An attribute takes priority over a child element with the same name. Without the
		''' attribute the child element is used, so one item may mix both forms.
		''' </summary>
		Private Shared Function DeserializeValuesByAttribute(ByVal node As XmlNode, ByVal collectionField As FormField, ByVal nestedFields() As FormField) As Object
			Dim sAttribute As System.Xml.XmlAttribute
			Dim value As Object = Nothing
			sAttribute = node.Attributes.ItemOf(collectionField.FieldID)
			If sAttribute IsNot Nothing Then
				value = TypedValue(node.Attributes.ItemOf(collectionField.FieldID).Value, collectionField.DataType)
			Else
				value = DeserializeValuesByChildNode(node, collectionField, nestedFields)
			End If
			Return value
		End Function


		''' <summary>
		''' Parses the supplied collection value XML to instantiate a DataFormItemArrayValue instance
		''' </summary>
		Public Shared Function TryParse(ByVal collectionXml As String, ByVal parentFormFields() As FormField, ByRef result As DataFormItemArrayValue) As Boolean
			' Empty or Nothing input returns False, and malformed XML is caught below. Neither
			' case throws.
			If Len(collectionXml) = 0 Then Return False

			Dim xmlDocument As New XmlDocument
			' With no resolver, LoadXml does not fetch external DTDs or entities.
			xmlDocument.XmlResolver = Nothing
			Try
				xmlDocument.LoadXml(collectionXml)
			Catch
				Return False
			End Try

			Dim sFieldName = String.Empty
			Dim oFirstNode As XmlNode
			' The root element name is taken as the collection field ID, and its children are the
			' items.
			oFirstNode = xmlDocument.DocumentElement
			If Not xmlDocument.DocumentElement Is Nothing Then
				sFieldName = xmlDocument.DocumentElement.Name
			Else
				Return False
			End If

			Return TryParse(oFirstNode.ChildNodes, sFieldName, parentFormFields, result)
		End Function

		''' <summary>
		''' Returns False, leaving result unchanged, for no nodes, an unknown field, a field without
		''' a CollectionDescriptor, or no nested fields. Children not named ITEM, in any case, are
		''' skipped, so True can come with an empty array.
		''' </summary>
		Private Shared Function TryParse(ByVal nodeList As XmlNodeList, ByVal collectionFieldID As String, ByVal parentFormFields() As FormField, ByRef result As DataFormItemArrayValue) As Boolean
			If nodeList Is Nothing OrElse nodeList.Count = 0 Then Return False

			Dim collectionField As FormField = Nothing

			If Len(collectionFieldID) > 0 Then
				collectionField = FormField.FindFormField(parentFormFields, collectionFieldID)
				If collectionField Is Nothing Then Return False
			Else
				Return False
			End If


			If collectionField.Item Is Nothing OrElse Not (TypeOf collectionField.Item Is CollectionFieldDescriptor) Then
				Return False
			End If

			Dim nestedFields() As FormField = CType(collectionField.Item, CollectionFieldDescriptor).Fields
			If nestedFields Is Nothing Then Return False

			Dim items As New List(Of DataFormItem)
			For Each node As System.Xml.XmlNode In nodeList
				If String.Equals(node.Name, "ITEM", StringComparison.OrdinalIgnoreCase) Then
					Dim values As New DataFormFieldValueSet
					Dim value As DataFormFieldValue
					' Every nested field gets an entry, Nothing if absent. Each item therefore
					' holds the same IDs in nestedFields order.
					For Each field As FormField In nestedFields
						value = New DataFormFieldValue
						value.ID = field.FieldID
						If (node.Attributes.Count > 0) Then  ' Added Node.Attributes.Count >0 so that more efficient 11.4.2 format is handled here.
							value.Value = DeserializeValuesByAttribute(node, field, nestedFields)
						Else
							value.Value = DeserializeValuesByChildNode(node, field, nestedFields)
						End If
						values.Add(value)
					Next

					Dim item As New DataFormItem
					item.Values = values

					items.Add(item)
				End If
			Next

			result = New DataFormItemArrayValue(items.ToArray)
			Return True
		End Function

		''' <summary>
		'''  This function finds the node of an XmlNodeList by the fieldID passed in.
		''' </summary>
		Private Shared Function FindNode(ByVal nodeList As XmlNodeList, ByVal fieldID As String) As XmlNode
			If nodeList IsNot Nothing AndAlso Len(fieldID) > 0 Then
				For Each node As System.Xml.XmlNode In nodeList
					If String.Equals(node.Name, fieldID, StringComparison.OrdinalIgnoreCase) Then
						Return node
					End If
				Next
			End If
			Return Nothing
		End Function

		''' <summary>
		''' Returns a strongly-typed value based on the given strongly-typed value.
		''' </summary>
		''' <remarks>
		''' Values which cannot be converted to the specified type are just returned as strings.
		''' The null value (empty string) is returned as a string.
		''' </remarks>
		Private Shared Function TypedValue(ByVal fieldValue As String, ByVal dataType As FormFieldDataType) As Object
			' Any failed conversion returns the original string, so callers must accept either a
			' typed value or a string. For example, TinyInt "300" overflows Byte and comes back as
			' the string "300". For Boolean, the VB conversion turns "1" into True.
			Try
				Select Case dataType
					Case FormFieldDataType.Boolean
						Return CType(fieldValue, Boolean)
					Case FormFieldDataType.Date
						' Unspecified keeps the DateTimeKind unspecified, so no time zone shift is
						' applied.
						Return XmlConvert.ToDateTime(fieldValue, XmlDateTimeSerializationMode.Unspecified)        ' "Unspecified" format is appropriate for dates which lack time; those which include time but lack time zone also use "unspecified" but are correct as-is
					Case FormFieldDataType.Time
						Return TimeSpanValue.Parse(fieldValue)
					Case FormFieldDataType.DateWithTimeOffset
						Dim dto As DateTimeOffset = XmlConvert.ToDateTimeOffset(fieldValue)
						Return New DateTimeOffsetValue(dto)
					Case FormFieldDataType.Money, FormFieldDataType.Decimal
						Return XmlConvert.ToDecimal(fieldValue)
					Case FormFieldDataType.Guid
						Return New Guid(fieldValue)
					Case FormFieldDataType.Integer
						Return CType(fieldValue, System.Int32)
					Case FormFieldDataType.Long
						Return CType(fieldValue, System.Int64)
					Case FormFieldDataType.TinyInt
						Return CType(fieldValue, System.Byte)
					Case FormFieldDataType.SmallInt
						Return CType(fieldValue, System.Int16)
					Case FormFieldDataType.Year
						Return CType(fieldValue, System.Int32)
					Case Else
						Return fieldValue
				End Select
			Catch ex As Exception
				Return fieldValue
			End Try
		End Function
	End Class

End Namespace
