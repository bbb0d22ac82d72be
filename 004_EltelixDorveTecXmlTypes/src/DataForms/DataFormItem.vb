' Holds one data form record as a DataFormFieldValueSet and offers ways to read, write, compare,
' convert and serialize it. Reads go through typed TryGetValue overloads that forward to the set,
' or through TryGetValueForPropertyAssignment, which also turns stored text into the target type.
' ToXml runs PrepareForSerialization first, so each field value carries an XmlSerializer, and then
' serializes the whole item with XmlSerializer; CreateFromXml reverses that. ISerializable
' formatters store the same XML text under one name and rebuild the item by parsing it. Equality
' looks only at field IDs and values, not at their order.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Xml
Imports System.IO ' For StringWriter.
Imports System.Xml.Serialization ' For XmlSerializer.
Imports System.Data.SqlClient ' For SqlParameter.
Imports System.Runtime.Serialization ' For SerializationInfo and StreamingContext and ISerializable

Namespace DataForms
    ''' <remarks>
    ''' Data, both input and output, for data form definitions.
    ''' </remarks>
    ''' <summary>
    ''' Represents a data form item.
    ''' </summary>
    <Serializable(), _
    XmlType(Namespace:="bb_dorvetec_dataforms"), _
    XmlRoot(ElementName:="DataFormItem", Namespace:="bb_dorvetec_dataforms"), _
    XmlInclude(GetType(DataFormFieldValue)), _
    XmlInclude(GetType(DataFormItemArrayValue))> _
    Public NotInheritable Class DataFormItem
        Implements ISerializable

#Region " Constructors "
        ''' <summary>
        ''' Creates a new instance of the "DataFormItem" object.
        ''' </summary>
        ''' <remarks>
        ''' Blank constructor needed if you want to specify just value for a data item and you don't need to worry about the other properties.
        ''' </remarks>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Creates a new instance of the "DataFormItem" object for the given FormFields (converts formfields to datafieldvalues and also adds them to the datafieldvalueset with a null value).
        ''' </summary>
        ''' <param name="formFields">The Eltelix.DorveTec.Componentmodel.FormFields to use to populate the FieldValues and the XmlTypes FieldValueSet accordingly.</param>
        Public Sub New(ByVal formFields As IList(Of FormField))
            If formFields Is Nothing Then Throw New ArgumentNullException("formFields")
            For Each f As FormField In formFields
                ' The _values initializer has already run, so each field ID is added with a
                ' Nothing value. Two form fields whose IDs differ only in case make the set's Add
                ' throw.
                _Values.Add(f.FieldID, Nothing)
            Next
        End Sub

        ''' <summary>
        ''' Creates a new instance of the "DataFormItem" object for the given Field IDs (converts formfields to datafieldvalues and also adds them to the datafieldvalueset with a null value).
        ''' </summary>
        ''' <param name="fieldIDs">The field IDs to use to populate the Values and of the XmlTypes FieldValueSet accordingly.</param>
        Public Sub New(ByVal fieldIDs As IList(Of String))
            If fieldIDs Is Nothing Then Throw New ArgumentNullException("fieldIDs")
            For Each f As String In fieldIDs
                ' Same seeding as the FormField constructor but from plain IDs; IDs repeated in
                ' any letter case throw from the set.
                _Values.Add(f, Nothing)
            Next
        End Sub
#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Each field value is written as an element named fv inside the Values element.
        ''' </summary>
        <XmlArrayItem("fv")> _
        Public Property Values() As DataFormFieldValueSet
            Get
                Return _values
            End Get
            Set(ByVal value As DataFormFieldValueSet)
                ' Nothing empties the current set rather than storing Nothing, so this setter
                ' never leaves Values null. A non-null set is stored as that same object, so later
                ' changes the caller makes to it show in this item.
                If value Is Nothing Then
                    _values.Clear()
                Else
                    _values = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Gets an existing fieldvalue from this record of the given fieldid
        ''' </summary>
        ''' <returns>A DataFormFieldValue from this record Of the given fieldid</returns>
        ''' <remarks>
        ''' This method will locate a field value, even if it doesn't exist in the FieldValueSet (e.g. returns "Nothing" if the field id isn't in the set).
        ''' </remarks>
        <Obsolete("Use the TryGetValue() method on this class instead.")> _
        Public Function GetValueByIDIfExists(ByVal id As String) As DataFormFieldValue
            Dim fv As DataFormFieldValue
            If _values IsNot Nothing Then
                ' The keyed lookup is already case-insensitive. When it misses, the scan below
                ' matches only a field whose ID equals the upper-cased id exactly under the plain
                ' = operator.
                If _values.Contains(id) Then
                    Return _values(id)
                Else
                    id = id.ToUpper
                    For Each fv In _values
                        If fv.ID = id Then Return fv
                    Next
                End If
            End If
            Return Nothing
        End Function

        Public Function TryGetValue(ByVal id$, ByRef value As DataFormFieldValue) As Boolean
            If _values Is Nothing Then
                Return False
            Else
                ' Each TryGetValue overload returns False when there is no set and otherwise
                ' passes the caller's argument straight to the set. On a miss, the argument keeps
                ' its old value.
                Return _values.TryGetValue(id, value)
            End If
        End Function

        Public Function TryGetValue(ByVal id As String, ByRef value As String) As Boolean
            If _values Is Nothing Then
                Return False
            End If

            Return _values.TryGetValue(id, value)
        End Function

        Public Function TryGetValue(ByVal id As String, ByRef value As Guid) As Boolean
            If _values Is Nothing Then
                Return False
            End If
            Return _values.TryGetValue(id, value)
        End Function

        Public Function TryGetValue(ByVal id As String, ByRef value As Boolean) As Boolean
            If _values Is Nothing Then
                Return False
            End If

            Return _values.TryGetValue(id, value)
        End Function

        Public Function TryGetValue(ByVal id As String, ByRef value As TimeSpanValue) As Boolean
            If _values Is Nothing Then
                Return False
            End If

            Return _values.TryGetValue(id, value)
        End Function

        Public Function TryGetValue(ByVal id As String, ByRef value As DateTimeOffsetValue) As Boolean
            If _values Is Nothing Then
                Return False
            End If

            Return _values.TryGetValue(id, value)
        End Function

        Public Sub SetValue(ByVal id$, ByVal value As Object)
            If _values Is Nothing Then
                Return
            End If

            ' Updates the matching field in place or appends a new one; with no set the call does
            ' nothing.
            _values.SetValue(id, value)
        End Sub
#Region " Member Variables "
        ''' <summary>
        ''' Each instance gets its own empty case-insensitive set before any constructor body runs,
        ''' which the seeding constructors rely on.
        ''' </summary>
        Private _values As New DataFormFieldValueSet
#End Region
#End Region

#Region " Public Shared Methods "
        ''' <summary>
        ''' Returns a "DataFormItem" instance that has been deserialized from the given XML.
        ''' </summary>
        ''' <param name="xml">The XML value that will be used to create the "DataFormItem" instance.</param>
        ''' <returns>A "DataFormItem" instance.</returns>
        Public Shared Function CreateFromXml(ByVal xml As String) As DataFormItem
            ' Delegates parsing to the generic Common.CreateFromXML helper for this type.
            Return Common.CreateFromXML(Of DataFormItem)(xml)
        End Function

        ''' <summary>
        ''' Serializes the given "DataFormItem" instance into XML.
        ''' </summary>
        ''' <param name="dfi">The "DataFormItem" to be serialized into XML.</param>
        ''' <returns>An XML value.</returns>
        Public Shared Function ObjectToXml(ByVal dfi As DataFormItem) As String
            ' A Nothing item gives an empty string rather than an exception.
            If dfi Is Nothing Then Return String.Empty

            Return dfi.ToXml()
        End Function

        Public Function ToXml() As String
            ' Must run before serializing so every field value has an XmlSerializer. The
            ' serializers it assigns stay on the fields afterward.
            PrepareForSerialization()

            Using writer As New StringWriter
                ' Values is the only public read/write property not marked XmlIgnore, so the
                ' output holds just the field values, in the namespace named by the class
                ' attributes.
                Dim serializer As New XmlSerializer(GetType(DataFormItem))
                serializer.Serialize(writer, Me)
                Return writer.ToString()
            End Using
        End Function

        ''' <summary>
        ''' Equality.
        ''' </summary>
        Public Shared Operator =(ByVal v1 As DataFormItem, ByVal v2 As DataFormItem) As Boolean
            ' Nothing equals only Nothing.
            If v1 Is Nothing AndAlso v2 Is Nothing Then
                ' Both nothing = equal.
                Return True
            ElseIf (v1 Is Nothing Xor v2 Is Nothing) Then
                ' One or the other is nothing = not equal.
                Return False
            End If

            ' They are valid objects.

            If v1.Values.Count <> v2.Values.Count Then Return False

            ' Because the counts already match, finding every v1 ID in v2 (ignoring case) means
            ' both items hold the same IDs. Values are compared with Equals on the boxed objects,
            ' so order and ValueTranslation do not matter, but a boxed Integer 1 and a boxed Long
            ' 1 are unequal. For example, {A=1, b="x"} equals {B="x", a=1}.
            For Each field As DataFormFieldValue In v1.Values
                If Not v2.Values.Contains(field.ID) Then Return False

                Dim compareField As DataFormFieldValue = v2.Values(field.ID)

                ' One value Nothing and the other not means unequal; both Nothing counts as a
                ' match.
                If (field.Value Is Nothing Xor _
                    compareField.Value Is Nothing) Then Return False

                If Not field.Value Is Nothing AndAlso _
                    Not compareField.Value Is Nothing AndAlso _
                    Not field.Value.Equals(compareField.Value) Then Return False
            Next

            Return True
        End Operator

        Public Shared Operator <>(ByVal v1 As DataFormItem, ByVal v2 As DataFormItem) As Boolean
            Return Not v1 = v2
        End Operator

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            ' TryCast yields Nothing for any other type, and since Me is not Nothing the operator
            ' then returns False.
            Return (Me = TryCast(obj, DataFormItem))
        End Function

        Public Overrides Function GetHashCode() As Integer
            ' Field order is not compared and IDs ignore case, as in the equality operator.
            Dim hash As Integer = Values.Count
            For Each field As DataFormFieldValue In Values
                ' Values are left out of the hash so that items the operator calls equal always
                ' get equal hashes. XOR keeps the result independent of field order.
                If field.ID IsNot Nothing Then hash = hash Xor StringComparer.OrdinalIgnoreCase.GetHashCode(field.ID)
            Next
            Return hash
        End Function
#End Region

#Region " ToSqlParameterSet "

        ''' <summary>
        ''' Returns a set of "SqlParameter" values that represent field values from the "DataFormItem" instance.
        ''' </summary>
        ''' <returns>A set of "SqlParameter" values.</returns>
        Public Function ToSqlParameterSet(ByVal formFields() As FormField) As SqlParameter()
            Dim ps As New List(Of SqlParameter)
            Dim v As DataFormFieldValue

            For Each f As FormField In formFields
                ' Read-only form fields never produce a parameter.
                If Not f.ReadOnly Then
                    ' Reset before each lookup because TryGetValue leaves v unchanged on a miss.
                    ' Without the reset, a missing field would reuse the previous field's value.
                    v = Nothing
                    TryGetValue(f.FieldID, v)
                    If Not v Is Nothing Then
                        ' Parameters follow the order of formFields, not of the set, and a form
                        ' field with no stored value is left out. Building each parameter is left
                        ' to the field value, given the form field.
                        ps.Add(v.ToSqlParameter(f))
                    End If
                End If
            Next

            Return ps.ToArray()
        End Function

        ''' <summary>
        ''' Converts the field value set into a set of parameters
        ''' </summary>
        Public Function ToSqlParameterSet() As SqlParameter()
            Dim ps As New List(Of SqlParameter)

            For Each v As DataFormFieldValue In Values
                ' One parameter per stored field, in set order, with no form field passed, so
                ' read-only filtering does not apply here.
                ps.Add(v.ToSqlParameter)
            Next

            Return ps.ToArray()
        End Function

#End Region

        Public Function Clone() As DataFormItem
            Dim result As New DataFormItem
            For Each f As DataFormFieldValue In Me.Values
                ' Each field is copied through its Clone. The field value serializer property is
                ' not carried over, so the copy starts with none.
                result.Values.Add(f.Clone)
            Next
            Return result
        End Function

        ''' <summary>
        ''' Sets a field value if the value is not Nothing or DBNull.Value.
        ''' </summary>
        ''' <param name="id">Field ID.</param>
        ''' <param name="value">Field value.</param>
        Public Overloads Sub SetValueIfNotNull(ByVal id As String, ByVal value As Object)
            ' Nothing or DBNull leaves any existing value untouched instead of clearing it.
            If value Is Nothing OrElse value Is DBNull.Value Then
                Return
            End If

            SetValue(id, value)
        End Sub

        Public Function TryGetValue(ByVal id As String, ByRef value As Date) As Boolean
            If _values Is Nothing Then
                Return False
            End If

            Return _values.TryGetValue(id, value)
        End Function

        Public Function TryGetValue(ByVal id As String, ByRef value As Integer) As Boolean
            If _values Is Nothing Then
                Return False
            End If

            Return _values.TryGetValue(id, value)
        End Function

        Public Function TryGetValue(ByVal id As String, ByRef value As Long) As Boolean
            If _values Is Nothing Then
                Return False
            End If

            Return _values.TryGetValue(id, value)
        End Function

        Public Function TryGetValue(ByVal id As String, ByRef value As Short) As Boolean
            If _values Is Nothing Then
                Return False
            End If

            Return _values.TryGetValue(id, value)
        End Function

        Public Function TryGetValue(ByVal id As String, ByRef value As Byte) As Boolean
            If _values Is Nothing Then
                Return False
            End If

            Return _values.TryGetValue(id, value)
        End Function

        Public Function TryGetValueForPropertyAssignment(ByVal id$, ByRef propertyValue As String) As Boolean
            Dim value As Object = GetValueForPropertyAssignment(id)
            If value Is Nothing Then Return False
            ' A string value is used as is; anything else goes through CType, so a boxed Integer 5
            ' becomes "5". Returns True whenever a non-null value exists.
            propertyValue = TryCast(value, String)
            If propertyValue Is Nothing Then
                propertyValue = CType(value, String)
            End If
            Return True
        End Function

        Public Function TryGetValueForPropertyAssignment(ByVal id$, ByRef propertyValue As Byte) As Boolean
            Dim value As Object = GetValueForPropertyAssignment(id)
            If value Is Nothing Then Return False
            Dim strValue As String = TryCast(value, String)
            If strValue IsNot Nothing Then
                ' Text goes through FieldStringValueToByte. Other values use CType, which throws
                ' OverflowException for a boxed Integer 300 and InvalidCastException for types
                ' with no conversion.
                propertyValue = FieldStringValueToByte(strValue)
            Else
                propertyValue = CType(value, Byte)
            End If
            Return True
        End Function

        Public Function TryGetValueForPropertyAssignment(ByVal id$, ByRef propertyValue As Guid) As Boolean
            Dim value As Object = GetValueForPropertyAssignment(id)
            Dim strValue As String
            If value IsNot Nothing Then
                strValue = TryCast(value, String)
                If strValue IsNot Nothing Then
                    ' Text is parsed as a Guid, with an empty string giving Guid.Empty. A
                    ' non-string value must already be a boxed Guid, or CType throws.
                    propertyValue = FieldStringValueToGuid(strValue)
                Else
                    propertyValue = CType(value, Guid)
                End If
                Return True
            End If
            Return False
        End Function

        Public Function TryGetValueForPropertyAssignment(ByVal id$, ByRef propertyValue As Decimal) As Boolean
            Dim value As Object = GetValueForPropertyAssignment(id)
            Dim strValue As String
            If value IsNot Nothing Then
                strValue = TryCast(value, String)
                If strValue IsNot Nothing Then
                    ' Empty text gives 0; other text is converted with CDec under the current
                    ' culture.
                    propertyValue = FieldStringValueToDecimal(strValue)
                Else
                    propertyValue = CType(value, Decimal)
                End If
                Return True
            End If
            Return False
        End Function

        Public Function TryGetValueForPropertyAssignment(ByVal id$, ByRef propertyValue As Boolean) As Boolean
            Dim value As Object = GetValueForPropertyAssignment(id)
            Dim strValue As String
            If value IsNot Nothing Then
                strValue = TryCast(value, String)
                If strValue IsNot Nothing Then
                    propertyValue = FieldStringValueToBoolean(strValue)
                Else
                    propertyValue = CType(value, Boolean)
                End If
                Return True
            End If
            Return False
        End Function

        Public Function TryGetValueForPropertyAssignment(ByVal id$, ByRef propertyValue As Date?) As Boolean
            Dim value As Object = GetValueForPropertyAssignment(id)
            Dim strValue As String
            If value IsNot Nothing Then
                strValue = TryCast(value, String)
                If strValue IsNot Nothing Then
                    ' Empty text sets propertyValue to Nothing yet still returns True. A stored
                    ' empty value is therefore told apart from a missing one only by
                    ' propertyValue.
                    propertyValue = FieldStringValueToDate(strValue)
                Else
                    propertyValue = CType(value, Date)
                End If
                Return True
            End If
            Return False
        End Function

        Public Function TryGetValueForPropertyAssignment(ByVal id$, ByRef propertyValue As Integer) As Boolean
            Dim value As Object = GetValueForPropertyAssignment(id)
            Dim strValue As String
            If value IsNot Nothing Then
                strValue = TryCast(value, String)
                If strValue IsNot Nothing Then
                    propertyValue = FieldStringValueToInteger(strValue)
                Else
                    propertyValue = CType(value, Integer)
                End If
                Return True
            End If
            Return False
        End Function

        Public Function TryGetValueForPropertyAssignment(ByVal id$, ByRef propertyValue As Long) As Boolean
            Dim value As Object = GetValueForPropertyAssignment(id)
            Dim strValue As String
            If value IsNot Nothing Then
                strValue = TryCast(value, String)
                If strValue IsNot Nothing Then
                    propertyValue = FieldStringValueToLong(strValue)
                Else
                    propertyValue = CType(value, Long)
                End If
                Return True
            End If
            Return False
        End Function

        Public Function TryGetValueForPropertyAssignment(ByVal id$, ByRef propertyValue As Short) As Boolean
            Dim value As Object = GetValueForPropertyAssignment(id)
            Dim strValue As String
            If value IsNot Nothing Then
                strValue = TryCast(value, String)
                If strValue IsNot Nothing Then
                    propertyValue = FieldStringValueToShort(strValue)
                Else
                    propertyValue = CType(value, Short)
                End If
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' Shared lookup for the property-assignment overloads. A missing ID, a Nothing field, a
        ''' Nothing value and DBNull.Value all come back as Nothing, which those overloads treat as
        ''' no value and answer with False.
        ''' </summary>
        Private Function GetValueForPropertyAssignment(ByVal id$) As Object
            Dim field As DataFormFieldValue = Nothing
            If TryGetValue(id, field) Then
                If field Is Nothing Then Return Nothing
                Dim value As Object = field.Value
                If value Is DBNull.Value Then Return Nothing
                Return value
            End If
            Return Nothing
        End Function

        Private Shared Function FieldStringValueToGuid(ByVal value As String) As Guid
            If String.IsNullOrEmpty(value) Then Return Guid.Empty
            Return New Guid(value)
        End Function

        Private Shared Function FieldStringValueToDecimal(ByVal value As String) As Decimal
            If String.IsNullOrEmpty(value) Then Return 0
            Return CDec(value)
        End Function

        Private Shared Function FieldStringValueToByte(ByVal value As String) As Byte
            If String.IsNullOrEmpty(value) Then Return 0
            ' The text "-1" maps to 0 before conversion. Otherwise "" gives 0 and "12" gives 12,
            ' while text outside 0 to 255 makes CByte throw OverflowException.
            If value = "-1" Then Return 0
            Return CByte(value)
        End Function

        Private Shared Function FieldStringValueToBoolean(ByVal value As String) As Boolean
            If String.IsNullOrEmpty(value) Then Return False
            Dim result As Boolean
            ' Boolean.TryParse accepts True and False in any case. The words below cover yes and
            ' no plus 1, 0 and -1, so "YES" gives True. Any other text goes to CBool, which turns
            ' numeric text such as "2" into True and throws InvalidCastException otherwise.
            If Boolean.TryParse(value, result) Then Return result
            Select Case value.ToLower()
                Case "no", "false", "0"
                    Return False
                Case "yes", "true", "1", "-1"
                    Return True
                Case Else
                    Return CBool(value)
            End Select
        End Function

        Private Shared Function FieldStringValueToDate(ByVal value As String) As Date?
            If String.IsNullOrEmpty(value) Then Return Nothing
            ' Expects XML schema date/time text rather than culture-formatted text, and the result
            ' has Kind Unspecified. Malformed text throws FormatException.
            Return XmlConvert.ToDateTime(value, XmlDateTimeSerializationMode.Unspecified)
        End Function

        Private Shared Function FieldStringValueToInteger(ByVal value As String) As Integer
            If String.IsNullOrEmpty(value) Then Return 0
            Dim intResult As Integer
            ' Plain integer text is tried first. Then Boolean text maps True to -1 and False to 0,
            ' and yes and no do the same. Other text goes to CInt, so "2.6" gives 3 and
            ' non-numeric text throws InvalidCastException.
            If Integer.TryParse(value, intResult) Then Return intResult
            Dim boolResult As Boolean
            If Boolean.TryParse(value, boolResult) Then
                If boolResult Then
                    Return -1
                Else
                    Return 0
                End If
            Else
                Select Case value.ToLower()
                    Case "no", "false"
                        Return 0
                    Case "yes", "true"
                        Return -1
                    Case Else
                        Return CInt(value)
                End Select
            End If
        End Function

        Private Shared Function FieldStringValueToLong(ByVal value As String) As Long
            If String.IsNullOrEmpty(value) Then Return 0
            Return CLng(value)
        End Function

        Public Shared Function FieldStringValueToShort(ByVal value As String) As Short
            If String.IsNullOrEmpty(value) Then Return 0
            ' Empty text gives 0; otherwise CShort converts, so "40000" throws OverflowException.
            Return CShort(value)
        End Function

        Private Function GetDataFormFieldValueSerializer() As XmlSerializer
            ' Without an assigned serializer, a new one is requested from DataFormFieldValue on
            ' every call; the result is not stored in _fieldValueSerializer.
            If _fieldValueSerializer Is Nothing Then
                Return DataFormFieldValue.CreateDataFormFieldValueXmlSerializer()
            End If
            Return _fieldValueSerializer
        End Function

        ''' <summary>
        ''' Excluded from formatter serialization, so an item rebuilt through the ISerializable
        ''' constructor starts with no serializer assigned.
        ''' </summary>
        <NonSerialized()> _
        Private _fieldValueSerializer As XmlSerializer

        <XmlIgnore()> _
        Public Property XmlSerializerForDataFormFieldValues() As XmlSerializer
            Get
                Return _fieldValueSerializer
            End Get
            Set(ByVal value As XmlSerializer)
                _fieldValueSerializer = value
            End Set
        End Property

        Public Sub PrepareForSerialization()
            ' Set serializer for data form field values.
            If Values IsNot Nothing Then
                Dim fieldSerializer As XmlSerializer = GetDataFormFieldValueSerializer()
                For Each fieldValue As DataFormFieldValue In Values
                    ' Fields that already have a serializer keep it; the rest all share the one
                    ' serializer obtained for this call.
                    If fieldValue.XmlSerializer Is Nothing Then
                        fieldValue.XmlSerializer = fieldSerializer
                    End If
                Next
            End If
        End Sub

#Region " ISerializable "
        Private Sub ISerializable_GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
            If info Is Nothing Then Throw New ArgumentNullException("info")

            Const DFI_XML_PROP_NAME As String = "dfixml"
            ' The item is stored as its XML text under one name, which the constructor below must
            ' read back with that same name. Calling ToXml here also assigns field serializers to
            ' this item.
            Dim xml As String = ToXml()
            info.AddValue(DFI_XML_PROP_NAME, xml)
        End Sub

        Private Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            If info Is Nothing Then Throw New ArgumentNullException("info")

            Const DFI_XML_PROP_NAME As String = "dfixml"
            Dim xmlstr As String = CType(info.GetValue(DFI_XML_PROP_NAME, GetType(String)), String)
            ' The text is parsed into a temporary item, and only its field value set is kept, as
            ' the same set object.
            Dim dfi As DataFormItem = DataFormItem.CreateFromXml(xmlstr)
            _values = dfi._values
        End Sub
#End Region
    End Class
End Namespace
