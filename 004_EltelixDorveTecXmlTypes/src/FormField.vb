' FormField holds one form field's metadata as read from and written to XML: plain attributes,
' several optional child elements, and one descriptor element whose element name picks the class
' stored in Item. DescriptorType classifies Item by its runtime class, and every typed descriptor
' accessor and Is...Field flag goes back through DescriptorType, so they always agree with one
' another. DefaultValue and FixedValue turn their stored text into a typed value through
' GetTypedValue, driven by DataType. Validate checks rules that span several attributes and throws
' on the first one broken, and FindFormField looks a field up by ID.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.Xml
Imports System.Globalization

''' <summary>
''' Public fields are used instead of properties, so XmlSerializer maps each one straight to an
''' element or attribute, and callers may change them at any time; the derived read-only properties
''' recompute on every read.
''' </summary>
<Serializable(), DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="bb_dorvetec_commontypes"), GeneratedCodeAttribute("xsd", "2.0.50727.3038")> Public Class FormField
    ''' <summary>
    ''' DescriptorType returns these values; None covers both an empty Item and an Item whose class
    ''' matches no listed descriptor.
    ''' </summary>
    <XmlType([Namespace]:="bb_dorvetec_commontypes")> _
    Public Enum FormFieldDescriptorType
        None
        CodeTable
        ValueList
        SimpleDataList
        CollectionField
        SearchList
        LinkField
        FileField
        CreditCardField
        HtmlField
    End Enum

    'Choice element (one of many descriptor options)
    <XmlElement("Link", GetType(LinkDescriptor)), _
    XmlElement("Collection", GetType(CollectionFieldDescriptor)), _
    XmlElement("ValueList", GetType(FormFieldSimpleValueListDescriptor)), _
    XmlElement("File", GetType(FormFieldFileDescriptor)), _
    XmlElement("CreditCard", GetType(CreditCardFieldDescriptor)), _
    XmlElement("CodeTable", GetType(FormFieldCodeTableDescriptor)), _
    XmlElement("Html", GetType(FormFieldHtmlDescriptor)), _
    XmlElement("SearchList", GetType(FormFieldSearchListDescriptor)), _
    XmlElement("SimpleDataList", GetType(FormFieldSimpleDataListDescriptor))> _
    Public Item As Object

    'child elements
    Public CurrencyField As CurrencyField
    Public InstalledProductList As InstalledProductsType
    Public FormFieldHiddenCondition As HiddenCondition
    Public FormFieldDoNotApplyFormatCondition As DoNotApplyFormatCondition

    'Attributes
    <XmlAttribute()> Public FieldID As String
    ''' <summary>
    ''' XmlSerializer leaves out an attribute whose value equals its DefaultValue, and the field
    ''' initializer uses the same value, so an omitted attribute reads back unchanged.
    ''' </summary>
    <XmlAttribute(), DefaultValue(FormFieldDataType.String)> Public DataType As FormFieldDataType = FormFieldDataType.String
    <XmlAttribute(), DefaultValue(False)> Public Required As Boolean = False
    <XmlAttribute(), DefaultValue(False)> Public [ReadOnly] As Boolean = False
    <XmlAttribute(), DefaultValue(False)> Public Hidden As Boolean = False
    ''' <summary>
    ''' Zero is both the default and the value written when no limit is set.
    ''' </summary>
    <XmlAttribute(), DefaultValue(0)> Public MaxLength As Integer = 0
    <XmlAttribute()> Public Caption As String
    <XmlAttribute()> Public Description As String
    ''' <summary>
    ''' Zero means "no maximum" to MaxValueIsSpecified, so a real maximum of 0 cannot be expressed.
    ''' </summary>
    <XmlAttribute(), DefaultValue(0)> Public MaxValue As Integer = 0
    ''' <summary>
    ''' -1 means "no minimum" to MinValueIsSpecified, so a real minimum of -1 cannot be expressed.
    ''' </summary>
    <XmlAttribute(), DefaultValue(-1)> Public MinValue As Integer = -1
    ''' <summary>
    ''' -1 is the default and marks an unset precision; Scale uses the same marker.
    ''' </summary>
    <XmlAttribute(), DefaultValue(-1)> Public Precision As Integer = -1
    <XmlAttribute(), DefaultValue(-1)> Public Scale As Integer = -1
    <XmlAttribute(), DefaultValue(0)> Public TimePrecision As Integer = 0
    ''' <summary>
    ''' Unlike the other integer attributes, this one defaults to 3, and the DefaultValue attribute
    ''' has to stay equal to the initializer to keep serialization symmetric.
    ''' </summary>
    <XmlAttribute(), DefaultValue(3)> Public DateTimeWithOffsetPrecision As Integer = 3
    <XmlAttribute(), DefaultValue(False)> Public IncludeTimeOnDate As Boolean = False
    <XmlAttribute(), DefaultValue(False)> Public AllowMonthDayOnFuzzyDate As Boolean = False
    ''' <summary>
    ''' Raw text as stored in XML; read DefaultValue to get it converted according to DataType.
    ''' </summary>
    <XmlAttribute()> Public DefaultValueText As String
    ''' <summary>
    ''' Raw text as stored in XML; read FixedValue to get it converted according to DataType.
    ''' </summary>
    <XmlAttribute()> Public FixedValueText As String
    <XmlAttribute(), DefaultValue("")> Public CaptionResourceKey As String = ""
    <XmlAttribute()> Public Category As String
    <XmlAttribute(), DefaultValue("")> Public CategoryResourceKey As String = ""
    <XmlAttribute(), DefaultValue(False)> Public DoNotApplyFormat As Boolean = False
    <XmlAttribute(), DefaultValue(False)> Public Multiline As Boolean = False
    <XmlAttribute(), DefaultValue(False)> Public ApplyPhoneFormatting As Boolean = False
    <XmlAttribute(), DefaultValue(False)> Public AllowRowFiltering As Boolean = False
    <XmlAttribute(), DefaultValue(False)> Public AllowZoom As Boolean = False
    <XmlAttribute(), DefaultValue(False)> Public SuppressSavingValueWhenLoggingRequests As Boolean = False
    <XmlAttribute(), DefaultValue(True)> Public AvailableToClient As Boolean = True
    <XmlAttribute(), DefaultValue(False)> Public FormatZeroAsBlank As Boolean = False
    ''' <summary>
    ''' Validate accepts this only for Integer, Decimal and Money, but GetTypedValue reads it only
    ''' for Decimal and Money.
    ''' </summary>
    <XmlAttribute(), DefaultValue(False)> Public AllowNullValue As Boolean = False
    <XmlAttribute()> Public PlaceholderText As String
    <XmlAttribute(), DefaultValue("")> Public PlaceholderTextResourceKey As String = ""

#Region " Read-Only Properties "

    ''' <summary>
    ''' Converts attribute text to a CLR value for the current DataType. Nothing stays Nothing.
    ''' Empty text stays empty for text-like types and becomes Nothing for every other type, so for
    ''' example an Integer field with "" yields Nothing, not 0. Non-empty text is parsed per type,
    ''' and most parsers throw on bad input.
    ''' </summary>
    Private Function GetTypedValue(ByVal valueText As String) As Object
        If valueText Is Nothing Then Return Nothing
        ' Handled apart from the main Select because the numeric, date and Guid parsers below
        ' would throw on empty text.
        If 0 = valueText.Length Then
            Select Case DataType
                Case FormFieldDataType.String, FormFieldDataType.XML, FormFieldDataType.FuzzyDate, FormFieldDataType.MonthDay, FormFieldDataType.EmailAddress, FormFieldDataType.WebAddress, FormFieldDataType.HourMinute
                    Return valueText
                Case Else
                    Return Nothing
            End Select
        End If

        Select Case DataType
            Case FormFieldDataType.String, FormFieldDataType.XML, FormFieldDataType.FuzzyDate, FormFieldDataType.MonthDay, FormFieldDataType.EmailAddress, FormFieldDataType.WebAddress, FormFieldDataType.HourMinute
                Return valueText
            Case FormFieldDataType.Boolean
                ' Uses the VB conversion, which accepts "True"/"False" in any case and also
                ' numeric text, where "0" gives False and any other number gives True.
                Return CBool(valueText)
            Case FormFieldDataType.Date
                ' Unspecified keeps the parsed clock time as written, with no conversion to local
                ' or UTC time.
                Return XmlConvert.ToDateTime(valueText, XmlDateTimeSerializationMode.Unspecified)
            Case FormFieldDataType.Time
                Return TimeSpanValue.Parse(valueText)
            Case FormFieldDataType.DateWithTimeOffset
                ' Keeps the offset parsed from the text and wraps it in DateTimeOffsetValue.
                Return New DateTimeOffsetValue(XmlConvert.ToDateTimeOffset(valueText))
            Case FormFieldDataType.Decimal
                Dim decimalValue As Decimal
                ' NumberStyles.Any with the invariant culture accepts thousands separators, a
                ' currency symbol, parentheses and exponents, so "1,234.50" parses to 1234.50
                ' whatever the current culture is.
                Dim decimalParsed As Boolean = Decimal.TryParse(valueText, System.Globalization.NumberStyles.Any, CultureInfo.InvariantCulture, decimalValue)
                ' On a failed parse this returns Nothing only when nulls are allowed; otherwise
                ' the 0 left by TryParse is returned, so "abc" gives 0D.
                If Not decimalParsed AndAlso AllowNullValue Then
                    Return Nothing
                End If
                Return decimalValue
            Case FormFieldDataType.Guid
                ' The Guid constructor throws FormatException for text that is not in a recognised
                ' Guid format.
                Return New Guid(valueText)
            Case FormFieldDataType.Integer
                ' The VB conversion parses the text as a number and rounds it to even, so "2.5"
                ' gives 2; text outside the Int32 range throws OverflowException.
                Return CInt(valueText)
            Case FormFieldDataType.Long
                Return CLng(valueText)
            Case FormFieldDataType.Money
                Dim moneyValue As Decimal
                ' Same parsing rules as the Decimal case, including the fallback to 0 when nulls
                ' are not allowed.
                Dim moneyParsed As Boolean = Decimal.TryParse(valueText, System.Globalization.NumberStyles.Any, CultureInfo.InvariantCulture, moneyValue)
                If Not moneyParsed AndAlso AllowNullValue Then
                    Return Nothing
                End If
                Return moneyValue
            Case FormFieldDataType.TinyInt
                ' Accepts only 0 through 255; anything outside that range throws
                ' OverflowException.
                Return CByte(valueText)

        End Select
        ' Types without a case above, such as SmallInt, fall through and come back as the original
        ' string.
        Return valueText
    End Function

    ''' <summary>
    ''' Converted again on each read, so a change to DefaultValueText or DataType shows up at once;
    ''' a parse failure surfaces here as an exception.
    ''' </summary>
    Public ReadOnly Property DefaultValue() As Object
        Get
            Return GetTypedValue(DefaultValueText)
        End Get
    End Property

    Public ReadOnly Property FixedValue() As Object
        Get
            Return GetTypedValue(FixedValueText)
        End Get
    End Property

    ''' <summary>
    ''' Returns the first match in this order. Because the descriptor classes are tested with
    ''' TypeOf, a subclass of one of them is reported as that parent's kind.
    ''' </summary>
    Public ReadOnly Property DescriptorType() As FormFieldDescriptorType
        Get
            If Item Is Nothing Then
                Return FormFieldDescriptorType.None
            ElseIf TypeOf Item Is FormFieldCodeTableDescriptor Then
                Return FormFieldDescriptorType.CodeTable
            ElseIf TypeOf Item Is FormFieldSimpleValueListDescriptor Then
                Return FormFieldDescriptorType.ValueList
            ElseIf TypeOf Item Is FormFieldSimpleDataListDescriptor Then
                Return FormFieldDescriptorType.SimpleDataList
            ElseIf TypeOf Item Is CollectionFieldDescriptor Then
                Return FormFieldDescriptorType.CollectionField
            ElseIf TypeOf Item Is FormFieldSearchListDescriptor Then
                Return FormFieldDescriptorType.SearchList
            ElseIf TypeOf Item Is LinkDescriptor Then
                Return FormFieldDescriptorType.LinkField
            ElseIf TypeOf Item Is FormFieldFileDescriptor Then
                Return FormFieldDescriptorType.FileField
            ElseIf TypeOf Item Is CreditCardFieldDescriptor Then
                Return FormFieldDescriptorType.CreditCardField
            ElseIf TypeOf Item Is FormFieldHtmlDescriptor Then
                Return FormFieldDescriptorType.HtmlField
            End If
            Return FormFieldDescriptorType.None
        End Get
    End Property

    ''' <summary>
    ''' Returns Item cast to the code table descriptor, or Nothing for any other kind; this and the
    ''' accessors below each re-run the DescriptorType chain, so DirectCast cannot fail.
    ''' </summary>
    Public ReadOnly Property CodeTableDescriptor() As FormFieldCodeTableDescriptor
        Get
            If (IsCodeTableField) Then
                Return DirectCast(Item, FormFieldCodeTableDescriptor)
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property ValueListDescriptor() As FormFieldSimpleValueListDescriptor
        Get
            If (IsValueListField) Then
                Return DirectCast(Item, FormFieldSimpleValueListDescriptor)
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property SimpleDataListDescriptor() As FormFieldSimpleDataListDescriptor
        Get
            If (IsSimpleDataListField) Then
                Return DirectCast(Item, FormFieldSimpleDataListDescriptor)
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property CollectionDescriptor() As CollectionFieldDescriptor
        Get
            If (IsCollectionField) Then
                Return DirectCast(Item, CollectionFieldDescriptor)
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property SearchListDescriptor() As FormFieldSearchListDescriptor
        Get
            If (IsSearchListField) Then
                Return DirectCast(Item, FormFieldSearchListDescriptor)
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property LinkDescriptor() As LinkDescriptor
        Get
            If (IsLinkField) Then
                Return DirectCast(Item, LinkDescriptor)
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property FileDescriptor() As FormFieldFileDescriptor
        Get
            If (IsFileField) Then
                Return DirectCast(Item, FormFieldFileDescriptor)
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property CreditCardDescriptor() As CreditCardFieldDescriptor
        Get
            If (IsCreditCardField) Then
                Return DirectCast(Item, CreditCardFieldDescriptor)
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property HtmlDescriptor() As FormFieldHtmlDescriptor
        Get
            If (IsHtmlField) Then
                Return DirectCast(Item, FormFieldHtmlDescriptor)
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Each Is...Field flag compares against DescriptorType, so exactly one of them is true
    ''' whenever Item holds a recognised descriptor, and none is true otherwise.
    ''' </summary>
    Public ReadOnly Property IsCodeTableField() As Boolean
        Get
            Return DescriptorType = FormField.FormFieldDescriptorType.CodeTable
        End Get
    End Property

    Public ReadOnly Property IsValueListField() As Boolean
        Get
            Return DescriptorType = FormField.FormFieldDescriptorType.ValueList
        End Get
    End Property

    Public ReadOnly Property IsSimpleDataListField() As Boolean
        Get
            Return DescriptorType = FormField.FormFieldDescriptorType.SimpleDataList
        End Get
    End Property

    Public ReadOnly Property IsCollectionField() As Boolean
        Get
            Return DescriptorType = FormField.FormFieldDescriptorType.CollectionField
        End Get
    End Property

    Public ReadOnly Property IsSearchListField() As Boolean
        Get
            Return DescriptorType = FormField.FormFieldDescriptorType.SearchList
        End Get
    End Property

    Public ReadOnly Property IsLinkField() As Boolean
        Get
            Return DescriptorType = FormField.FormFieldDescriptorType.LinkField
        End Get
    End Property

    Public ReadOnly Property IsFileField() As Boolean
        Get
            Return DescriptorType = FormField.FormFieldDescriptorType.FileField
        End Get
    End Property


    Public ReadOnly Property IsCreditCardField() As Boolean
        Get
            Return DescriptorType = FormField.FormFieldDescriptorType.CreditCardField
        End Get
    End Property

    Public ReadOnly Property IsHtmlField() As Boolean
        Get
            Return DescriptorType = FormField.FormFieldDescriptorType.HtmlField
        End Get
    End Property

    ''' <summary>
    ''' Passes the mapping from the form data type to a SQL Server type on to FormMetaData, so the
    ''' result follows any change to DataType.
    ''' </summary>
    Public ReadOnly Property SQLDBType() As System.Data.SqlDbType
        Get
            Return FormMetaData.SQLTypeFromFormFieldDataType(DataType)
        End Get
    End Property

#End Region

#Region " Helper Methods and Properties "

    ''' <summary>
    ''' Tests against the -1 marker that MinValue is initialised with.
    ''' </summary>
    Public ReadOnly Property MinValueIsSpecified() As Boolean
        Get
            Return (MinValue <> -1)
        End Get
    End Property

    ''' <summary>
    ''' Tests against the 0 marker, so a field with MaxValue 0 is treated as having no maximum.
    ''' </summary>
    Public ReadOnly Property MaxValueIsSpecified() As Boolean
        Get
            Return (MaxValue <> 0)
        End Get
    End Property

    ''' <summary>
    ''' Only plain fields count: an Integer field with a CodeTable descriptor returns False, because
    ''' its value comes from a descriptor rather than being typed in.
    ''' </summary>
    Public ReadOnly Property IsNumericField() As Boolean
        Get
            If DescriptorType = FormFieldDescriptorType.None Then Return (DataType = FormFieldDataType.Integer OrElse DataType = FormFieldDataType.Long OrElse DataType = FormFieldDataType.Money OrElse _
                                                                   DataType = FormFieldDataType.TinyInt OrElse DataType = FormFieldDataType.Decimal OrElse DataType = FormFieldDataType.SmallInt)
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Checks the rules in order and throws a plain Exception at the first one broken, so a field
    ''' that breaks several rules reports only the first.
    ''' </summary>
    Public Sub Validate()
        If AllowZoom Then
            ' Allowed only on plain String or XML fields; for example, a String field with a
            ' ValueList descriptor still throws.
            If (DataType <> FormFieldDataType.String AndAlso DataType <> FormFieldDataType.XML) OrElse DescriptorType <> FormFieldDescriptorType.None Then
                Throw New Exception("The AllowZoom attribute can only be specified on standard text fields.")
            End If
        End If
        If (CurrencyField IsNot Nothing) AndAlso DataType <> FormFieldDataType.Money Then
            Throw New Exception("The CurrencyField element can only be specified on money fields.")
        End If
        If FormatZeroAsBlank Then
            ' Goes through IsNumericField, so the allowed integer types also fail when they carry
            ' a descriptor, and Money and Decimal are then excluded even though they count as
            ' numeric.
            If Not IsNumericField OrElse DataType = FormFieldDataType.Money OrElse DataType = FormFieldDataType.Decimal Then
                Throw New Exception("The FormatZeroAsBlank attribute can only be specified on fields with one of the following data types: TinyInt, SmallInt, Integer, and Long.")
            End If
        End If
        ' Any other DataType with AllowNullValue set throws, including Long and TinyInt.
        If AllowNullValue AndAlso DataType <> FormFieldDataType.Money AndAlso DataType <> FormFieldDataType.Decimal AndAlso _
            DataType <> FormFieldDataType.Integer Then
            Throw New Exception("The AllowNullValue attribute can only be specified on fields with one of the following data types: Integer, Decimal and Money.")
        End If
        ' Reads SimpleDataListDescriptor, which is Nothing unless Item is a simple data list, so
        ' this check never fires for other descriptor kinds.
        If SimpleDataListDescriptor IsNot Nothing AndAlso SimpleDataListDescriptor.HideTrigger AndAlso Not SimpleDataListDescriptor.EnableTypeAhead Then
            Throw New Exception("The ExcludeDropDown attribute can only be specified for a simple data list when the EnableTypeAhead attribute is set to true.")
        End If
    End Sub

    ''' <summary>
    ''' Returns the first field whose FieldID equals id, ignoring case ordinally, so "Name" matches
    ''' "NAME". Duplicates after the first are never reached, a null array gives Nothing, and a null
    ''' id matches a field whose FieldID is also null.
    ''' </summary>
    Public Shared Function FindFormField(fields() As FormField, id As String) As FormField
        If fields Is Nothing Then Return Nothing
        For Each f As FormField In fields
            If String.Equals(f.FieldID, id, StringComparison.OrdinalIgnoreCase) Then Return f
        Next
        Return Nothing
    End Function
#End Region

End Class
