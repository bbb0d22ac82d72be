Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization


Namespace DataForms

	''' <summary>
	''' A serializable <see cref="DataForms.DataFormFieldValue"/>.
	''' </summary>
	<Serializable(), XmlRoot(ElementName:="DataFormFieldValue", [Namespace]:="bb_dorvetec_dataforms"),
	 XmlInclude(GetType(DateTimeOffsetValue)), XmlSchemaProvider("ProvideSchema"),
	 XmlInclude(GetType(TimeSpanValue)), XmlInclude(GetType(DataFormItem))>
	Public NotInheritable Class DataFormFieldValue
		Implements IXmlSerializable


#Region "Field Level Declarations"

		''' <summary>
		''' Holds the outer XML stored by ReadXml for an element not named DataFormFieldValue. It is
		''' Nothing once parsed.
		''' </summary>
		Dim _deferredParseXml As String

		Dim _id As String
		''' <summary>
		''' Excluded from binary serialization. After such a round trip it is Nothing, and
		''' GetSerializer builds a new one.
		''' </summary>
		<NonSerialized()>
		Dim _fieldValueSerializer As XmlSerializer

		Dim _value As Object
		Dim _valueTranslation As String
		Dim _tag As Object

		Dim _sqlDbType As DbType
#End Region

#Region "Class Interface"

		''' <summary>
		''' Gets or sets the ID of the item.
		''' </summary>
		<XmlAttribute()>
		Public Property [ID]() As String
			Get
				Return _id
			End Get
			Set(ByVal Value As String)
				_id = Value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the actual value of the item or the associated object.
		''' </summary>
		Public Property Value() As Object
			Get
				' Both Value and ValueTranslation parse any deferred XML before returning; ID and
				' Tag do not.
				ensureValueParsed()
				Return _value
			End Get
			Set(ByVal value As Object)

				' There's special handling needed based on the input type.

				' If we're getting passed an array of DataFormItems, we
				' want to put them in the proper DataFormItemArrayValue 
				' wrapper so the serialization process works like it should.

				Dim arrayValue = TryCast(value, DataFormItem())

				' A DataFormItem array is stored as DataFormItemArrayValue, and DateTimeOffset and
				' TimeSpan are stored in their wrappers. Value therefore never returns those raw
				' types; SqlParameterValue unwraps the last two.
				If arrayValue Is Nothing Then

					' Special serialization handling for DateTimeOffset values.
					If value IsNot Nothing AndAlso TypeOf value Is DateTimeOffset Then
						_value = New DateTimeOffsetValue(DirectCast(value, DateTimeOffset))
					ElseIf value IsNot Nothing AndAlso TypeOf value Is TimeSpan Then
						_value = New TimeSpanValue(DirectCast(value, TimeSpan))
					Else
						_value = value
					End If
				Else
					_value = New DataFormItemArrayValue(arrayValue)
				End If
			End Set
		End Property

		''' <summary>
		''' Gets or sets the translation of the object returned in the Value property. 
		''' </summary>
		Public Property ValueTranslation() As String
			Get
				ensureValueParsed()
				Return _valueTranslation
			End Get
			Set(ByVal value As String)
				_valueTranslation = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets a context associated with the item.
		''' </summary>
		<XmlIgnore()>
		Public Property Tag() As Object
			Get
				' Tag is never written to or read from XML, so it exists only in memory.
				Return _tag
			End Get
			Set(ByVal value As Object)
				_tag = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the SqlDbType.
		''' </summary>
		<XmlIgnore()>
		Public Property SqlDbType() As DbType
			Get
				' Only the SqlParameter constructor stores a real DbType. The setter always stores
				' VarNumeric, whatever is assigned.
				Return _sqlDbType
			End Get
			Set(value As DbType)
				' Ignore any assignments.
				' The hyperlink helper code loaded instances of this class
				' using a List<T> derived class and a datacontext.  The List<T> is
				' serialized back to objects as individual DataFormFieldValues
				' using XML format.  When this serialization occurs,
				' we get the values for SqlDbType and DefaultSqlValue
				' properties as part of it by default, and we end up with those
				' values being wired into the SQL statement for the query.
				_sqlDbType = DbType.VarNumeric
			End Set
		End Property

		''' <summary>
		''' Initializes a new instance of the class.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Initializes a new instance of the class.
		''' </summary>
		Public Sub New(ByVal [id] As String, ByVal value As Object)
			Me.ID = [id]
			Me.Value = value
		End Sub

		''' <summary>
		''' Used by Clone. Value goes through the public constructor so wrapping applies, while the
		''' translation and tag are set on the fields directly.
		''' </summary>
		Private Sub New(ByVal [id] As String, ByVal value As Object, ByVal valueTranslation As String)
			Me.New([id], value)
			_valueTranslation = valueTranslation
		End Sub

		Private Sub New(ByVal [id] As String, ByVal value As Object, ByVal valueTranslation As String,
						ByVal tag As Object)
			Me.New([id], value, valueTranslation)
			_tag = tag
		End Sub


		''' <summary>
		''' Initializes a new instance of the class.
		''' </summary>
		Public Sub New(ByVal p As SqlParameter)
			' Every "@" is removed, not only a leading one; for example, "@first@name" becomes
			' "firstname".
			_id = FixUpParamName(p.ParameterName)

			_sqlDbType = p.DbType

			' Special serialization handling for DateTimeOffset values.
			If _sqlDbType = DbType.DateTimeOffset AndAlso p.Value IsNot Nothing AndAlso TypeOf p.Value Is DateTimeOffset Then
				_value = New DateTimeOffsetValue(DirectCast(p.Value, DateTimeOffset))
			ElseIf _sqlDbType = DbType.Time AndAlso p.Value IsNot Nothing AndAlso TypeOf p.Value Is TimeSpan Then
				_value = New TimeSpanValue(DirectCast(p.Value, TimeSpan))
			Else
				_value = p.Value
			End If

			' DBNull is stored as Nothing so there is a single null form. SqlParameterValue turns
			' it back into DBNull.Value, and WriteXml writes no Value element for it.
			If (IsDBNull(_value)) Then
				_value = Nothing
			End If
		End Sub

		''' <summary>
		''' Returns the parameter name without its "@" prefix.
		''' </summary>
		''' <param name="fieldID">A String value.</param>
		Private Function FixUpParamName(ByVal fieldID As String) As String
			Return fieldID.Replace("@", "")
		End Function

		''' <summary>
		''' Returns a Clone value.
		''' </summary>
		Public Function Clone() As DataFormFieldValue

			'-----------------------------------------------------------
			' Special logic to clone our value appropriately depending on
			' whether or not it is a single row of data or an array of child rows...
			'-----------------------------------------------------------

			Dim currentKid As DataFormItemArrayValue

			Dim currentValue As Object

			' Reading Value runs the deferred parse first. Each child row is copied through its
			' own Clone, while any other value, and Tag, is shared by reference with the copy.
			currentKid = TryCast(Me.Value, DataFormItemArrayValue)
			If currentKid Is Nothing Then
				currentValue = Me.Value
			Else
				Dim newKid = New DataFormItemArrayValue()
				Dim newRows As List(Of DataFormItem) = New List(Of DataFormItem)

				For Each oldRow In currentKid.Items
					newRows.Add(oldRow.Clone())
				Next

				newKid.Items = newRows.ToArray

				currentValue = newKid
			End If

			Dim newValue As DataFormFieldValue

			newValue = New DataFormFieldValue(
					_id, currentValue, _valueTranslation, _tag)

			Return newValue

		End Function

		''' <summary>
		''' Converts the DataFormFieldValue into a SqlParameter for use in stored procedures and queries.
		''' </summary>
		''' <param name="formField">The FormField that is needed to determine how to convert this value into a SQL Parameter.</param>
		''' <returns>A SqlParameter that represents the DataFormFieldValue.</returns>
		Public Function ToSqlParameter(ByVal formField As FormField) As SqlParameter
			Dim param As SqlParameter

			' The value is computed before the type is forced. Binary and Time are set explicitly
			' so these columns get the right type even when the value is DBNull.Value.
			param = New SqlParameter(Me.SqlParameterName(), Me.SqlParameterValue(formField))

			If formField IsNot Nothing Then

				'-----------------------------------------------------------
				' Special logic to try to take nulls that might exist, depending
				' on how the value was first returned in a formfields collection
				' from the database, and make it so that SqlServer does
				' the right thing with it.
				'-----------------------------------------------------------

				If formField.DataType = FormFieldDataType.Binary Then
					param.DbType = DbType.Binary
				ElseIf formField.DataType = FormFieldDataType.Time Then
					param.SqlDbType = System.Data.SqlDbType.Time
				End If

			End If

			Return param
		End Function

		''' <summary>
		''' Converts the DataFormFieldValue into a SqlParameter for use in stored procedures and queries.
		''' </summary>
		''' <returns>A SqlParameter that represents the DataFormFieldValue.</returns>
		Public Function ToSqlParameter() As SqlParameter
			Return ToSqlParameter(Nothing)
		End Function

		''' <summary>
		''' Returns a SqlParameterName value.
		''' </summary>
		Public Function SqlParameterName() As String
			' For example, ID "amount" gives "@amount", and ID "@amount" stays "@amount".
			If Me.ID.StartsWith("@") Then
				Return Me.ID
			End If

			Return "@" & Me.ID
		End Function

		''' <summary>
		''' Returns a SqlParameterValue value.
		''' </summary>
		Public Function SqlParameterValue(ByVal formField As FormField) As Object


			' Nothing always maps to DBNull.Value, with or without a form field.
			If Me.Value Is Nothing Then
				Return DBNull.Value
			End If

			If formField IsNot Nothing Then

				' For these types an empty text form, such as "" for a Date field, is sent as
				' DBNull.Value rather than as an empty string.
				If formField.DataType = FormFieldDataType.Date OrElse
							formField.DataType = FormFieldDataType.Time OrElse
							formField.DataType = FormFieldDataType.DateWithTimeOffset OrElse
							formField.DataType = FormFieldDataType.XML Then

					'-----------------------------------------------------------
					' The datatype of the form field is one that WE specify 
					' as being in a specific format, even though in SQL, they could be pure
					' date/datetime/xml values.  An empty value of one of these
					' types is passed to SQL as a null.
					'-----------------------------------------------------------

					If String.IsNullOrEmpty(Value.ToString()) Then
						Return DBNull.Value
					End If
				End If

				' Guid.Empty counts as no value, but only when a form field is given.
				' SqlParameterValue() without one passes Guid.Empty through.
				If TypeOf Me.Value Is Guid Then
					If CType(Me.Value, Guid) = Guid.Empty Then
						Return DBNull.Value
					End If
				End If

				' A collection becomes an XML string built from the descriptor. Without a form
				' field, the DataFormItemArrayValue object itself is returned at the end.
				If TypeOf Me.Value Is DataFormItemArrayValue Then

					If Not formField.IsCollectionField Then
						Throw New Exception(String.Format(
							"A formField with id {0} had a value of type DataFormItemArrayValue yet the formField metadata did not contain a CollectionFieldDescriptor element.", formField.FieldID))
					End If

					Return BuildCollectionFieldXml(formField.FieldID, CType(Me.Value, DataFormItemArrayValue),
												   formField.CollectionDescriptor)
				End If

			End If

			' For DateTimeOffset and TimeSpan values, return their SQL equivalents.
			If Not Value Is Nothing AndAlso TypeOf Value Is DateTimeOffsetValue Then
				Return (DirectCast(Value, DateTimeOffsetValue)).ToDateTimeOffset()
			ElseIf Not Value Is Nothing AndAlso TypeOf Value Is TimeSpanValue Then
				Return (DirectCast(Value, TimeSpanValue)).ToTimeSpan()
			End If

			Return Me.Value
		End Function

		''' <summary>
		''' Returns a SqlParameterValue value.
		''' </summary>
		Public Function SqlParameterValue() As Object
			Return SqlParameterValue(Nothing)
		End Function

		''' <summary>
		''' Returns the XML of a collection field.
		''' </summary>
		''' <param name="fieldName">A String value.</param>
		''' <param name="itemArrayValue">A DataFormItemArrayValue value.</param>
		''' <param name="descriptor">A CollectionFieldDescriptor value.</param>
		Friend Shared Function BuildCollectionFieldXml(ByVal fieldName As String,
													   ByVal itemArrayValue As DataFormItemArrayValue,
													   ByVal descriptor As CollectionFieldDescriptor) As String
			Dim sb As StringBuilder = New StringBuilder()
			' XmlWriter.Create with default settings also writes an XML declaration at the start
			' of the string.
			Dim xmlWriter As XmlWriter = XmlWriter.Create(sb)

			WriteDataFormItemsXml(xmlWriter, fieldName, itemArrayValue, descriptor)

			' The writer must be closed before sb is read, or buffered output is missing.
			xmlWriter.Close()

			Return sb.ToString()
		End Function

		''' <summary>
		''' Returns a GetXMLConvertedValue value.
		''' </summary>
		''' <param name="value">An Object value.</param>
		''' <param name="dataType">A FormFieldDataType value.</param>
		Private Shared Function GetXMLConvertedValue(ByVal value As Object, ByVal dataType As FormFieldDataType) As String

			Dim currentValueString As String = String.Empty

			' Numeric types are checked before dataType and go through XmlConvert, so the text is
			' culture-invariant. For example, 1234.5 is written as "1234.5" even where the current
			' culture uses a decimal comma.
			If TypeOf value Is [Decimal] Then
				'-- must use XmlConvert for decimals
				currentValueString = XmlConvert.ToString(DirectCast(value, [Decimal]))
			ElseIf TypeOf value Is [Double] Then
				currentValueString = XmlConvert.ToString(DirectCast(value, [Double]))
			ElseIf TypeOf value Is [Single] Then
				currentValueString = XmlConvert.ToString(DirectCast(value, [Single]))
			Else
				Select Case dataType
					Case FormFieldDataType.Date
						' Unspecified mode writes the date and time with no zone suffix.
						currentValueString = XmlConvert.ToString(DirectCast(value, DateTime), XmlDateTimeSerializationMode.Unspecified)

					Case Else
						currentValueString = value.ToString()
				End Select
			End If

			Return currentValueString
		End Function

		''' <summary>
		''' Writes a field of a collection row as an attribute.
		''' </summary>
		''' <param name="childField">A FormField value.</param>
		''' <param name="row">A DataFormItem value.</param>
		''' <param name="xmlWriter">A XmlWriter value.</param>
		Private Shared Sub WriteCollectionXMLAttribute(ByVal childField As FormField, ByVal row As DataFormItem,
													   ByVal xmlWriter As XmlWriter)

			Dim currentValue As DataFormFieldValue = Nothing
			' A missing key and a Nothing value both leave the attribute out, so the row shows the
			' field as absent rather than empty.
			row.Values.TryGetValue(childField.FieldID, currentValue)
			'-------------------------------------------------------------
			'Dont write out the attribute value if in fact, its null.
			'-------------------------------------------------------------
			If currentValue IsNot Nothing AndAlso currentValue.Value IsNot Nothing Then
				xmlWriter.WriteAttributeString(childField.FieldID, GetXMLConvertedValue(currentValue.Value,
																						childField.DataType))
			End If
		End Sub

		''' <summary>
		''' Writes a field of a collection row as an element.
		''' </summary>
		''' <param name="fieldValue">A DataFormFieldValue value.</param>
		''' <param name="childField">A FormField value.</param>
		''' <param name="xmlWriter">A XmlWriter value.</param>
		Private Shared Sub WriteCollectionXMLItem(ByVal fieldValue As DataFormFieldValue, ByVal childField As FormField,
														ByVal xmlWriter As XmlWriter)
			If fieldValue Is Nothing OrElse fieldValue.Value Is Nothing Then
				Return
			End If

			If childField.IsCollectionField Then
				' Nested collections recurse, each with its own descriptor and its own uppercased
				' root element.
				WriteDataFormItemsXml(xmlWriter, childField.FieldID, DirectCast(fieldValue.Value, DataFormItemArrayValue),
									  childField.CollectionDescriptor)
			Else
				' The element name comes from the stored value's ID, while attributes use
				' childField.FieldID.
				xmlWriter.WriteElementString(fieldValue.ID, GetXMLConvertedValue(fieldValue.Value, childField.DataType))
			End If
		End Sub

		''' <summary>
		''' Returns a FieldIsItemBased value.
		''' </summary>
		''' <param name="childField">A FormField value.</param>
		Private Shared Function FieldIsItemBased(ByVal childField As FormField) As Boolean
			Dim fieldValueIsItemBased As Boolean

			Select Case childField.DataType
				Case FormFieldDataType.XML, FormFieldDataType.Binary
					fieldValueIsItemBased = True
				Case FormFieldDataType.String
					'---------------------------------------------------------------------------
					' Strings are written as elements only when they hold HTML.
					'---------------------------------------------------------------------------
					fieldValueIsItemBased = childField.IsHtmlField
				Case Else
					'---------------------------------------------------------------------------
					' All other data types are written as attributes.
					'---------------------------------------------------------------------------
					fieldValueIsItemBased = False
			End Select

			Return fieldValueIsItemBased
		End Function


		''' <summary>
		''' Writes the fields of a collection row as elements.
		''' </summary>
		''' <param name="fields">An IEnumerable (Of FormField) value.</param>
		''' <param name="row">A DataFormItem value.</param>
		''' <param name="xmlWriter">A XmlWriter value.</param>
		Private Shared Sub ProcessItemBasedFields(ByVal fields As IEnumerable(Of FormField), ByVal row As DataFormItem,
												  ByVal xmlWriter As XmlWriter)
			For Each childField As FormField In fields
				Dim dff As DataFormFieldValue = Nothing

				row.Values.TryGetValue(childField.FieldID, dff)

				WriteCollectionXMLItem(dff, childField, xmlWriter)
			Next
		End Sub


		''' <summary>
		''' Writes the fields of a collection row as attributes, followed by the item-based fields as elements.
		''' </summary>
		''' <param name="fields">An IEnumerable (Of FormField) value.</param>
		''' <param name="row">A DataFormItem value.</param>
		''' <param name="xmlWriter">A XmlWriter value.</param>
		Private Shared Sub ProcessAttributeBasedFields(ByVal fields As IEnumerable(Of FormField), ByVal row As DataFormItem,
														 ByVal xmlWriter As XmlWriter)
			' An ITEM element must get all of its attributes before any child element, because
			' XmlWriter cannot add attributes once content has started. Item-based fields are
			' collected here and written as elements only after every attribute.
			Dim childFields = New List(Of FormField)

			For Each childField As FormField In fields

				If FieldIsItemBased(childField) Then
					childFields.Add(childField)
				Else
					WriteCollectionXMLAttribute(childField, row, xmlWriter)
				End If
			Next

			ProcessItemBasedFields(childFields, row, xmlWriter)
		End Sub

		''' <summary>
		''' Writes the rows of a collection field as XML.
		''' </summary>
		''' <param name="xmlWriter">A XmlWriter value.</param>
		''' <param name="collectionFieldName">A String value.</param>
		''' <param name="itemArray">A DataFormItemArrayValue value.</param>
		''' <param name="descriptor">A CollectionFieldDescriptor value.</param>
		Private Shared Sub WriteDataFormItemsXml(ByVal xmlWriter As XmlWriter, ByVal collectionFieldName As String,
												 ByVal itemArray As DataFormItemArrayValue,
												 ByVal descriptor As CollectionFieldDescriptor)

			' Write the root element for the collection now.
			xmlWriter.WriteStartElement(collectionFieldName.ToUpper())

			' The root element is the field name in upper case, so "Addresses" gives "ADDRESSES".
			' A null array or Items gives an empty root element, a null descriptor gives empty
			' ITEM elements, and an unknown mode throws.
			Dim items() As DataFormItem = Nothing

			If itemArray IsNot Nothing Then
				items = itemArray.Items
			End If

			If items IsNot Nothing Then

				Dim currentItem As DataFormItem

				For Each currentItem In items
					' Iterate through each row in the collection.

					xmlWriter.WriteStartElement("ITEM")

					If descriptor IsNot Nothing Then
						If descriptor.Serialization = SerializationMode.Attribute Then
							ProcessAttributeBasedFields(descriptor.Fields, currentItem, xmlWriter)
						ElseIf descriptor.Serialization = SerializationMode.Element Then
							ProcessItemBasedFields(descriptor.Fields, currentItem, xmlWriter)
						Else
							Throw New InvalidOperationException(String.Format(
								"Unsupported serialization mode '{0}' detected.", descriptor.Serialization.ToString()))
						End If
					End If

					xmlWriter.WriteEndElement()
				Next

			End If

			' Put the end item element on.
			xmlWriter.WriteEndElement()

		End Sub


#End Region

#Region "IXmlSerializable Implementation"

		''' <summary>
		''' Returns a GetSchema value.
		''' </summary>
		Private Function System_Xml_Serialization_IXmlSerializable_GetSchema() _
			As System.Xml.Schema.XmlSchema Implements System.Xml.Serialization.IXmlSerializable.GetSchema
			' Returns Nothing
			Return Nothing
		End Function

		''' <summary>
		''' Reads the item from XML.
		''' </summary>
		''' <param name="reader">A XmlReader value.</param>
		Private Sub System_Xml_Serialization_IXmlSerializable_ReadXml(ByVal reader As System.Xml.XmlReader) _
			Implements System.Xml.Serialization.IXmlSerializable.ReadXml
			'---------------------------------------------------------------------------
			' Custom reader...
			'---------------------------------------------------------------------------
			Dim myId As String = reader.GetAttribute("ID")
			' The ID attribute has to be read first, while the reader is still on the start tag,
			' because ReadInnerXml and ReadOuterXml move past it.
			Me.ID = myId

			Dim elementName = reader.LocalName

			' Only an element named DataFormFieldValue is parsed now. Any other element is kept as
			' outer XML and parsed on the first read of Value or ValueTranslation. Either path
			' moves the reader past the whole element, which XmlSerializer expects of ReadXml.
			If elementName = "DataFormFieldValue" Then

				' Use the standard serialization process for DataFormFieldValue elements.

				safeReadXml(reader)

			Else

				' Store away the rest of the XML so we can lazily parse it
				' into values as they're needed.

				Dim myXml As String = reader.ReadOuterXml()
				_deferredParseXml = myXml
			End If
		End Sub

		''' <summary>
		''' Writes the item to XML.
		''' </summary>
		''' <param name="writer">A XmlWriter value.</param>
		Private Sub System_Xml_Serialization_IXmlSerializable_WriteXml(ByVal writer As XmlWriter) _
			Implements IXmlSerializable.WriteXml
			'---------------------------------------------------------------------------
			' Custom writer...
			'---------------------------------------------------------------------------
			ensureValueParsed()

			' ID is an attribute for the DataformFieldValueSerializer now, not nodes.

			writer.WriteAttributeString("ID", Me.ID)

			Dim currentValue As Object = Me.Value

			'---------------------------------------------------------------------------
			' For historical reasons, don't write the Value element for Null values.
			'---------------------------------------------------------------------------
			If currentValue Is Nothing Then
				' A null value writes only the ID attribute, and reading that back leaves Value as
				' Nothing.
				Return
			End If

			'---------------------------------------------------------------------------

			Dim currentValueTranslation As String = Me.ValueTranslation
			Dim optimizeXmlSerialization As Boolean
			' The fast path writes the "xsi:" and "xsd:" prefixes as raw text. That is only valid
			' when the writer already binds exactly those prefixes to the XML Schema instance and
			' XML Schema namespaces. Otherwise the value goes through the XmlSerializer instead.
			optimizeXmlSerialization = OkToOptimizeXmlSerialization(writer)

			If Not optimizeXmlSerialization Then
				'write the value in the original, legacy way
				safeWriteXml(writer, currentValue, currentValueTranslation)
				Return
			End If

			Dim currentValueType As Type = currentValue.GetType()

			Select Case Type.GetTypeCode(currentValueType)
				Case TypeCode.Int32
					' The digit text from XmlConvert needs no escaping, so WriteRaw is enough.
					' ValueTranslation goes through WriteString, so markup characters in it are
					' escaped.
					writer.WriteRaw("<Value xsi:type=""xsd:int"">")
					writer.WriteRaw(XmlConvert.ToString(DirectCast(currentValue, Integer)))
					writer.WriteRaw("</Value>")
					If Not String.IsNullOrEmpty(currentValueTranslation) Then
						writer.WriteRaw("<ValueTranslation>")
						writer.WriteString(currentValueTranslation)
						writer.WriteRaw("</ValueTranslation>")
					End If
					Return
				Case TypeCode.Decimal
					writer.WriteRaw("<Value xsi:type=""xsd:decimal"">")
					writer.WriteRaw(XmlConvert.ToString(DirectCast(currentValue, Decimal)))
					writer.WriteRaw("</Value>")
					If Not String.IsNullOrEmpty(currentValueTranslation) Then
						writer.WriteRaw("<ValueTranslation>")
						writer.WriteString(currentValueTranslation)
						writer.WriteRaw("</ValueTranslation>")
					End If
					Return
				Case TypeCode.Boolean
					writer.WriteRaw("<Value xsi:type=""xsd:boolean"">")
					writer.WriteRaw(XmlConvert.ToString(DirectCast(currentValue, Boolean)))
					writer.WriteRaw("</Value>")
					If Not String.IsNullOrEmpty(currentValueTranslation) Then
						writer.WriteRaw("<ValueTranslation>")
						writer.WriteString(currentValueTranslation)
						writer.WriteRaw("</ValueTranslation>")
					End If
					Return
				Case TypeCode.SByte
					writer.WriteRaw("<Value xsi:type=""xsd:byte"">")
					writer.WriteRaw(XmlConvert.ToString(DirectCast(currentValue, SByte)))
					writer.WriteRaw("</Value>")
					If Not String.IsNullOrEmpty(currentValueTranslation) Then
						writer.WriteRaw("<ValueTranslation>")
						writer.WriteString(currentValueTranslation)
						writer.WriteRaw("</ValueTranslation>")
					End If
					Return
				Case TypeCode.String
					Dim s As String = DirectCast(currentValue, String)
					' An empty string is written as a self-closing Value element so it reads back
					' as "". That keeps it distinct from Nothing, which writes no element.
					If s.Length = 0 Then
						writer.WriteRaw("<Value xsi:type=""xsd:string""/>")
					Else
						writer.WriteRaw("<Value xsi:type=""xsd:string"">")
						writer.WriteString(s)
						writer.WriteRaw("</Value>")
					End If
					If Not String.IsNullOrEmpty(currentValueTranslation) Then
						writer.WriteRaw("<ValueTranslation>")
						writer.WriteString(currentValueTranslation)
						writer.WriteRaw("</ValueTranslation>")
					End If
					Return
				Case TypeCode.Object
					If currentValueType Is GetType(Guid) Then
						' The q1 prefix is declared on the element itself because the writer has
						' not been checked for that namespace.
						writer.WriteRaw("<Value xmlns:q1=""http://microsoft.com/wsdl/types/"" xsi:type=""q1:guid"" " +
										" >")
						writer.WriteRaw(XmlConvert.ToString(DirectCast(currentValue, Guid)))
						writer.WriteRaw("</Value>")
						If Not String.IsNullOrEmpty(currentValueTranslation) Then
							writer.WriteRaw("<ValueTranslation>")
							writer.WriteString(currentValueTranslation)
							writer.WriteRaw("</ValueTranslation>")
						End If
						Return
					End If
			End Select
			' Types without a fast path are serialized inside the "fv" wrapper, and only its inner
			' content is copied. The enclosing element therefore stays the one the caller's writer
			' started.
			Dim serializer As XmlSerializer = GetSerializer()
			' we may want to cache this for performance
			Dim forSerialization As DataFormFieldValueSerializer = New DataFormFieldValueSerializer()
			forSerialization.ID = Me.ID
			forSerialization.Value = currentValue
			If Not String.IsNullOrEmpty(currentValueTranslation) Then
				forSerialization.ValueTranslation = currentValueTranslation
			End If

			Dim encapsulated As Object = currentValue
			' Only byte and string arrays may reach the serializer. Any other array throws here,
			' before anything is written.
			If encapsulated IsNot Nothing AndAlso encapsulated.GetType().IsArray Then
				' Byte and string arrays are handled by the serializer.
				Dim isByteArray = TryCast(encapsulated, Byte())
				If isByteArray Is Nothing Then
					Dim isStringArray = TryCast(encapsulated, String())
					If isStringArray Is Nothing Then
						Dim message As String =
								$"A DataFormFieldValue.Value property cannot be an array if the DataFormItem is serialized to xml. The DataFormFieldValue with ID {ID} had a value to type {forSerialization.Value.GetType().Name}."
						Throw New InvalidOperationException(message)
					End If
				End If
			End If
			Dim serializedOutput As StringBuilder = New StringBuilder()
			Dim outputStream As StringWriter = New StringWriter(serializedOutput)
			serializer.Serialize(outputStream, forSerialization)
			outputStream.Close()
			Dim serializedXml As String = serializedOutput.ToString()
			Dim inputStream As StringReader = New StringReader(serializedXml)
			Dim tempReader As XmlTextReader = New XmlTextReader(inputStream)
			' Want to capture just the inner content of the serializer's root node, because when serializing, 
			' we want the outer node to be our own
			Do While tempReader.NodeType <> XmlNodeType.Element
				If Not tempReader.Read() Then
					Return
				End If
			Loop
			' tempReader is on the serializer's root node; take its contents
			Dim innerXml As String = Trim(tempReader.ReadInnerXml())
			If Not String.IsNullOrEmpty(innerXml) Then
				' Only the first start tag, up to its first ">", is edited. The xsi declaration is
				' dropped because OkToOptimizeXmlSerialization confirmed the writer already binds
				' it, and the default-namespace declaration is dropped so the content inherits the
				' enclosing one. Declarations on later elements are left as they are.
				Dim closePosition As Integer = InStr(innerXml, ">")
				If closePosition > 0 Then
					Dim firstNodeValue As String
					Dim firstNodeAndAttributes As String = Left(innerXml, closePosition)
					firstNodeValue = Mid(innerXml, closePosition + 1)
					firstNodeAndAttributes =
							Replace(firstNodeAndAttributes,
									"xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance""",
									Nothing)
					firstNodeAndAttributes =
							Replace(firstNodeAndAttributes, "xmlns=""bb_dorvetec_dataforms""",
									Nothing)
					innerXml = firstNodeAndAttributes + firstNodeValue
				End If
				writer.WriteRaw(innerXml)
			End If
		End Sub

		Public Shared Function ProvideSchema(ByVal xs As XmlSchemaSet) As XmlQualifiedName
			' Adds the schema to the set and names DataFormFieldValue in bb_dorvetec_dataforms as
			' this type's schema type.
			Dim xsDocument As XmlSchema = DataFormFieldValueSerializer.GetXmlSchema()
			xs.XmlResolver = New XmlUrlResolver
			xs.Add(xsDocument)

			' For an XmlSchemaSet, we need to add our default namespace here.
			Const ns = "bb_dorvetec_dataforms"
			Return New XmlQualifiedName("DataFormFieldValue", ns)
		End Function

		''' <summary>
		''' Parses the stored XML into _value and _valueTranslation the first time either property
		''' is read. It returns at once when nothing is stored.
		''' </summary>
		Private Sub ensureValueParsed()

			Dim localOuterXml = _deferredParseXml
			If String.IsNullOrEmpty(localOuterXml) Then
				Return
			End If

			Dim document = New XmlDocument()
			' With no resolver, loading the stored XML never fetches external DTDs or entities.
			document.XmlResolver = Nothing
			document.LoadXml(localOuterXml)

			' Put the namespace declarations back if they are missing.

			Dim xmlNsSchemaValue = document.DocumentElement.GetAttribute("xmlns:xsd")

			' Declarations are added only when missing, so prefixes the stored XML already
			' declares are kept.
			If String.IsNullOrEmpty(xmlNsSchemaValue) Then
				document.DocumentElement.SetAttribute("xmlns:xsd", "http://www.w3.org/2001/XMLSchema")
			End If

			Dim xmlNsValue = document.DocumentElement.GetAttribute("xmlns")

			If String.IsNullOrEmpty(xmlNsValue) Then
				document.DocumentElement.SetAttribute("xmlns", "bb_dorvetec_dataforms")
			End If

			Dim localSerializer = GetSerializer()
			Dim myXml = document.OuterXml
			Dim inputStream As StringReader = New StringReader(myXml)

			Dim fvs = CType(localSerializer.Deserialize(inputStream), DataFormFieldValueSerializer)

			If fvs IsNot Nothing Then
				' Use our newly parsed values in our class.
				If _value Is Nothing Then
					Me.Value = fvs.Value
				End If

				If _valueTranslation Is Nothing Then
					Me.ValueTranslation = fvs.ValueTranslation
				End If
			End If

			' This is cleared only after a successful parse, so the XML is parsed at most once. If
			' Deserialize throws, the XML stays and the next read tries again.
			_deferredParseXml = Nothing

		End Sub

#End Region

#Region "Serializer Access"

		<XmlIgnore()>
		Public Property XmlSerializer() As XmlSerializer
			Get
				Return _fieldValueSerializer
			End Get
			Set(value As XmlSerializer)
				_fieldValueSerializer = value
			End Set
		End Property

		Private Function GetSerializer() As XmlSerializer
			' A created serializer is not stored, so each call builds a new one unless the
			' XmlSerializer property has been set.
			If (_fieldValueSerializer Is Nothing) Then
				Return CreateDataFormFieldValueXmlSerializer()
			Else
				Return _fieldValueSerializer
			End If
		End Function

		Public Shared Function CreateDataFormFieldValueXmlSerializer() As XmlSerializer
			Return New XmlSerializer(GetType(DataFormFieldValueSerializer))
		End Function

#End Region

		Private Shared Function OkToOptimizeXmlSerialization(ByVal writer As XmlWriter) As Boolean
			Dim xsiConfirmed As Boolean, xsdConfirmed As Boolean
			xsiConfirmed = CheckExpectedNamespacePrefix(writer, "http://www.w3.org/2001/XMLSchema-instance", "xsi")
			If Not xsiConfirmed Then
				Return False
			End If
			xsdConfirmed = CheckExpectedNamespacePrefix(writer, "http://www.w3.org/2001/XMLSchema", "xsd")
			If Not xsdConfirmed Then
				Return False
			End If
			Return True
		End Function

		Private Shared Function CheckExpectedNamespacePrefix(ByVal writer As XmlWriter, ByVal xmlNamespace As String,
															 ByVal expectedPrefix As String) As Boolean
			Dim actualPrefix As String
			actualPrefix = writer.LookupPrefix(xmlNamespace)
			' LookupPrefix gives Nothing when the namespace is unbound and an empty string when it
			' is the default namespace. Both rule out the fast path.
			If String.IsNullOrEmpty(actualPrefix) Then
				'no match
				Return False
			End If
			If Not actualPrefix = expectedPrefix Then
				'found a match, but not the desired prefix, abort optimization of XML Serialization
				Return False
			End If
			Return True
		End Function

		Private Sub safeWriteXml(ByVal writer As XmlWriter, ByVal currentValue As Object,
								 ByVal currentValueTranslation As String)
			Dim serializer As XmlSerializer = GetSerializer()
			Dim forSerialization As DataFormFieldValueSerializer = New DataFormFieldValueSerializer()
			forSerialization.ID = Me.ID
			forSerialization.Value = currentValue
			If Not String.IsNullOrEmpty(currentValueTranslation) Then
				forSerialization.ValueTranslation = currentValueTranslation
			End If

			Dim serializedOutput As StringBuilder = New StringBuilder()
			Dim outputStream As StringWriter = New StringWriter(serializedOutput)
			serializer.Serialize(outputStream, forSerialization)
			outputStream.Close()
			Dim serializedXml As String = serializedOutput.ToString()

			Dim inputStream As StringReader = New StringReader(serializedXml)
			Dim tempReader As XmlTextReader = New XmlTextReader(inputStream)

			While (tempReader.NodeType <> XmlNodeType.Element)

				If (Not tempReader.Read()) Then

					Return

				End If

			End While

			Dim innerXml As String = Trim(tempReader.ReadInnerXml())

			If Not String.IsNullOrEmpty(innerXml) Then

				' If we got values, check to see what sort of namespace tweaking is going on here.

				Dim schemaPrefix As String = writer.LookupPrefix("http://www.w3.org/2001/XMLSchema")

				' When the writer has no "xsd" prefix for XML Schema, the declaration is added
				' beside every default-namespace declaration in the copied XML. That way xsi:type
				' values such as "xsd:int" still resolve.
				If String.IsNullOrEmpty(schemaPrefix) OrElse schemaPrefix <> "xsd" Then

					innerXml = Replace(innerXml, "xmlns=""bb_dorvetec_dataforms""",
									   "xmlns=""bb_dorvetec_dataforms"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema""")

				End If

				writer.WriteRaw(innerXml)
			End If

		End Sub

		Private Sub safeReadXml(ByVal reader As System.Xml.XmlReader)
			' ReadInnerXml moves the reader past the element. An empty element leaves Value and
			' ValueTranslation unchanged.
			Dim stringValue As String = reader.ReadInnerXml()
			If (String.IsNullOrEmpty(stringValue)) Then
				Return
			End If

			Dim serializer As XmlSerializer = GetSerializer()

			' The wrapper node carries the namespace declarations so that nothing
			' appends a distinguishing namespace to child nodes of the current one.
			' Depending on serialization settings for the parent object, these may or
			' may not appear in the inner XML, so they are always declared here
			' before the XML is fed back into the serializer.

			Dim innerXmlTemplate As String =
					"<fv xmlns=""bb_dorvetec_dataforms"" ID=""{0}"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" >"
			Dim wrapperNode = "fv"

			' Format the innerXml enveloped in the innerXmlTemplate per the above message.
			Dim innerXml As String = String.Format(innerXmlTemplate, Me.ID) + stringValue + "</" + wrapperNode + ">"

			Dim inputStream As StringReader = New StringReader(innerXml)
			Dim serializedTypedValue As DataFormFieldValueSerializer =
					DirectCast(serializer.Deserialize(inputStream), DataFormFieldValueSerializer)

			' As in ensureValueParsed, only fields that are still Nothing take the parsed values.
			If serializedTypedValue IsNot Nothing Then
				' Use our newly parsed values in our class.
				If _value Is Nothing Then
					Me.Value = serializedTypedValue.Value
				End If

				If _valueTranslation Is Nothing Then
					Me.ValueTranslation = serializedTypedValue.ValueTranslation
				End If
			End If

			' Clears any stored XML so a later read does not parse over the values just read.
			_deferredParseXml = Nothing

		End Sub
	End Class


	''' <summary>
	''' A class used to serialize <see cref="DataForms.DataFormFieldValue"/> objects to XML.
	''' </summary>
	<Serializable()>
	<XmlInclude(GetType(DateTimeOffsetValue))>
	<XmlInclude(GetType(TimeSpanValue))>
	<XmlInclude(GetType(DataFormItem))>
	<XmlType([Namespace]:="bb_dorvetec_dataforms")>
	<XmlRoot(ElementName:="fv", [Namespace]:="bb_dorvetec_dataforms")>
	<XmlInclude(GetType(DataFormItemArrayValue))>
	Public NotInheritable Class DataFormFieldValueSerializer

		Dim _id As String
		Dim _value As Object
		Dim _valueTranslation As String
		<Xml.Serialization.XmlArrayItem("string", IsNullable:=False, [Namespace]:="Eltelix.DorveTec.WebService.API.1"),
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public _stringValues As String()

		''' <summary>
		''' Gets or sets the ID of the item.
		''' </summary>
		<XmlAttribute()>
		Public Property [ID]() As String
			Get
				Return _id
			End Get
			Set(ByVal Value As String)
				_id = Value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the actual value of the item or the associated object.
		''' </summary>
		Public Property Value() As Object
			Get
				Return _value
			End Get
			Set(ByVal value As Object)

				' There's special handling needed based on the input type.

				' If we're getting passed an array of DataFormItems, we
				' want to put them in the proper DataFormItemArrayValue 
				' wrapper so the serialization process works like it should.

				Dim arrayValue = TryCast(value, DataFormItem())

				' Uses the same wrapping as DataFormFieldValue.Value, so values passed between the
				' two classes keep the same stored types.
				If arrayValue Is Nothing Then

					' Special serialization handling for DateTimeOffset values.
					If value IsNot Nothing AndAlso TypeOf value Is DateTimeOffset Then
						_value = New DateTimeOffsetValue(DirectCast(value, DateTimeOffset))
					ElseIf value IsNot Nothing AndAlso TypeOf value Is TimeSpan Then
						_value = New TimeSpanValue(DirectCast(value, TimeSpan))
					Else
						_value = value
					End If
				Else
					_value = New DataFormItemArrayValue(arrayValue)
				End If
			End Set
		End Property

		''' <summary>
		''' Gets or sets the translation of the object returned in the Value property. 
		''' </summary>
		Public Property ValueTranslation() As String
			Get
				Return _valueTranslation
			End Get
			Set(ByVal value As String)
				_valueTranslation = value
			End Set
		End Property

		''' <summary>
		''' Always declares the xsd prefix on the fv root, which the xsi:type values rely on. Values
		''' assigned during deserialization are discarded.
		''' </summary>
		<XmlNamespaceDeclarations()>
		Public Property xmlns() As XmlSerializerNamespaces
			Get
				Dim xs = New XmlSerializerNamespaces()
				xs.Add("xsd", "http://www.w3.org/2001/XMLSchema")
				Return xs
			End Get
			Set(value As XmlSerializerNamespaces)
				'do nothing

			End Set

		End Property

		Public Shared Function GetXmlSchema() As XmlSchema
			Dim documentStream As Stream = Common.GetResourceStream("DataFormItem.xsd")
			Return XmlSchema.Read(New XmlTextReader(documentStream), Nothing)
		End Function

	End Class

End Namespace
