Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports System.Text

''' <summary>
'''   Represents a value type that is a year using the Gregorian calendar.
''' </summary>
<Serializable()> _
Public Structure YearValue
    Implements IComparable, IComparable(Of YearValue), IFormattable, IXmlSerializable

    ''' <summary>
    ''' Pads to four digits for the XML form and for the two-digit slice.
    ''' </summary>
    Private Const FourDigitFormat As String = "0000"

    ''' <summary>
    ''' 	The largest possible value of YearValue. This field is read-only.
    ''' </summary>
    Public Const MaxValue As Integer = 9999

    ''' <summary>
    ''' 	The smallest possible value of YearValue. This field is read-only.
    ''' </summary>
    Public Const MinValue As Integer = 1753

    ''' <summary>
    ''' 	Represents the empty structure. This field is read-only.
    ''' </summary>
    Public Shared ReadOnly Empty As YearValue

    ''' <summary>
    ''' Zero only for Empty or a default instance; otherwise between 1753 and 9999.
    ''' </summary>
    Private _value As Integer

    ''' <summary>
    ''' Returns 0 for Empty.
    ''' </summary>
    Public ReadOnly Property Value() As Integer
        Get
            Return Me._value
        End Get
    End Property

    ''' <summary>
    '''   Creates an instance of this type.
    ''' </summary>
    ''' <param name = "year">The year represented by this instance.</param>
    Public Sub New(ByVal year As Integer)
        ' The constructor cannot produce Empty: 0 throws here like any other out-of-range
        ' year.
        If year < MinValue OrElse year > MaxValue Then
            Throw New ArgumentOutOfRangeException("year")
        Else
            _value = year
        End If
    End Sub

    ''' <summary>
    ''' 	Determines whether two YearValue objects have the same value.
    ''' </summary>
    ''' <param name = "yv1">The first YearValue.</param>
    ''' <param name = "yv2">The second YearValue.</param>
    ''' <returns>true if the two parameters represent the same year value; false otherwise.</returns>
    Public Shared Operator =(ByVal yv1 As YearValue, ByVal yv2 As YearValue) As Boolean
        ' Empty and a default instance both hold 0, so they compare equal.
        Return yv1._value = yv2._value
    End Operator

    ''' <summary>
    ''' 	Determines whether two YearValue objects have unequal values.
    ''' </summary>
    ''' <param name = "yv1">The first YearValue.</param>
    ''' <param name = "yv2">The second YearValue.</param>
    ''' <returns>true if the the values represented by <paramref name = "yv1"></paramref>and <paramref
    '''  name = "yv2"></paramref>are not equal;
    '''  otherwise, false.</returns>
    Public Shared Operator <>(ByVal yv1 As YearValue, ByVal yv2 As YearValue) As Boolean
        Return yv1._value <> yv2._value
    End Operator

    ''' <summary>
    ''' 	Determines whether one instance of YearValue is greater than another instance of YearValue.
    ''' </summary>
    ''' <param name = "yv1">The first YearValue.</param>
    ''' <param name = "yv2">The second YearValue.</param>
    ''' <returns>true if <paramref name = "yv1"></paramref>has a greater value than <paramref
    '''  name = "yv2"></paramref>;
    '''  otherwise, false.</returns>
    Public Shared Operator >(ByVal yv1 As YearValue, ByVal yv2 As YearValue) As Boolean
        Return yv1._value > yv2._value
    End Operator

    ''' <summary>
    ''' 	Determines whether one instance of YearValue is less than another instance of YearValue.
    ''' </summary>
    ''' <param name = "yv1">The first YearValue.</param>
    ''' <param name = "yv2">The second YearValue.</param>
    ''' <returns>true if <paramref name = "yv1"></paramref>has a value less than <paramref
    '''  name = "yv2"></paramref>;
    '''  otherwise, false.</returns>
    Public Shared Operator <(ByVal yv1 As YearValue, ByVal yv2 As YearValue) As Boolean
        Return yv1._value < yv2._value
    End Operator

    ''' <summary>
    ''' 	Determines whether one instance of YearValue is greater than or equal to another instance of YearValue.
    ''' </summary>
    ''' <param name = "yv1">The first YearValue.</param>
    ''' <param name = "yv2">The second YearValue.</param>
    ''' <returns>true if <paramref name = "yv1"></paramref>has a greater value than or or equal to <paramref
    '''  name = "yv2"></paramref>;
    '''  otherwise, false.</returns>
    Public Shared Operator >=(ByVal yv1 As YearValue, ByVal yv2 As YearValue) As Boolean
        Return yv1._value >= yv2._value
    End Operator

    ''' <summary>
    ''' 	Determines whether one instance of YearValue is less than or equal to another instance of YearValue.
    ''' </summary>
    ''' <param name = "yv1">The first YearValue.</param>
    ''' <param name = "yv2">The second YearValue.</param>
    ''' <returns>true if <paramref name = "yv1"></paramref>has a value less than or equal to <paramref
    '''  name = "yv2"></paramref>;
    '''  otherwise, false.</returns>
    Public Shared Operator <=(ByVal yv1 As YearValue, ByVal yv2 As YearValue) As Boolean
        Return yv1._value <= yv2._value
    End Operator

    ''' <summary>
    ''' Casts a Date into a YearValue object.
    ''' </summary>
    ''' <param name="value">The value to cast.</param>
    ''' <returns>The YearValue object representing the year of the Date.</returns>
    Public Shared Narrowing Operator CType(ByVal value As Date) As YearValue
        ' Dates before 1753 throw ArgumentOutOfRangeException. Date.MinValue, year 1, is one
        ' such date.
        Return New YearValue(value.Year)
    End Operator

    ''' <summary>
    ''' Casts a 32-bit signed integer into a YearValue object.
    ''' </summary>
    ''' <param name="value">The value to cast.</param>
    ''' <returns>The YearValue object producued by casting the 32-bit signed integer.</returns>
    Public Shared Narrowing Operator CType(ByVal value As Integer) As YearValue
        ' Zero throws here. Use Empty when no year is meant.
        Return New YearValue(value)
    End Operator

    ''' <summary>
    ''' Casts the specified string to a YearValue object.
    ''' </summary>
    ''' <param name="value">The value to cast.</param>
    ''' <returns>The YearValue object representing the value specified.</returns>
    Public Shared Narrowing Operator CType(ByVal value As String) As YearValue
        ' This uses Integer.Parse and the constructor with no two-digit expansion. "24"
        ' becomes year 24 and throws, while TryParse would expand it. Nothing or non-numeric
        ' text throws from Integer.Parse.
        Return New YearValue(Integer.Parse(value))
    End Operator

    ''' <summary>
    ''' Casts a YearValue object to a 32-bit signed integer.
    ''' </summary>
    ''' <param name="value">The value to cast.</param>
    ''' <returns>The 32-bit signed integer producued by casting the YearValue object.</returns>
    Public Shared Widening Operator CType(ByVal value As YearValue) As Integer
        ' Empty converts to 0.
        Return value._value
    End Operator

    ''' <summary>
    ''' Casts the specified YearValue object to a string.
    ''' </summary>
    ''' <param name="value">The value to cast.</param>
    ''' <returns>The string representation of the YearValue object.</returns>
    Public Shared Widening Operator CType(ByVal value As YearValue) As String
        ' Goes through ToString(), so Empty converts to an empty string.
        Return value.ToString()
    End Operator

    ''' <summary>
    ''' 	Returns a value indicating whether an instance of YearValue is equal to a specified object.
    ''' </summary>
    ''' <param name = "obj">An object to compare with this instance.</param>
    ''' <returns>true if <paramref name = "obj"></paramref>is an instance of YearValue and equals the value of this
    '''  instance;
    '''  otherwise, false.</returns>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        ' Only a boxed YearValue can match. A boxed Integer with the same number is not equal.
        If TypeOf obj Is YearValue Then
            Return DirectCast(obj, YearValue)._value = _value
        End If
        Return False
    End Function

    ''' <summary>
    ''' 	Returns the hash code for this instance.
    ''' </summary>
    ''' <returns>A 32-bit signed integer hash code.</returns>
    Public Overrides Function GetHashCode() As Integer
        ' Hashes the same field that Equals and = compare, so equal values hash alike.
        Return _value.GetHashCode()
    End Function

    ''' <summary>
    ''' Returns the string representation of the YearValue
    ''' </summary>
    ''' <returns>A string representation of the YearValue</returns>
    Public Overrides Function ToString() As String
        ' A Nothing format selects the plain-number branch.
        Return Me.ToString(Nothing)
    End Function

    ''' <summary>
    ''' Returns a string representation of the value of this instance as specified by
    ''' format.
    ''' </summary>
    ''' <param name="format">A valid YearValue format pattern, such as "yyyy".</param>
    ''' <returns>A string containing the format specification </returns>
    Public Overloads Function ToString(ByVal format As String) As String
        ' With no format the plain number is returned, so 2024 gives "2024" and Empty gives an
        ' empty string.
        If String.IsNullOrEmpty(format) Then
            If _value = 0 Then
                Return String.Empty
            Else
                Return CStr(_value)
            End If
        Else
            If _value = 0 Then
                Return String.Empty
            Else
                ' Text around the tokens is kept, so "FY yyyy" for 2024 gives "FY 2024". Any
                ' lowercase "yy" in the literal text is replaced as well.
                Dim sb As New System.Text.StringBuilder(format)
                ' The longest token is replaced first. If "yy" ran first, "yyyy" would turn
                ' into two two-digit years, so 2024 would give "2424".
                If format.Contains("yyyy") Then
                    sb.Replace("yyyy", CStr(_value))
                End If
                ' "yyy" gives the full year, not three digits.
                If format.Contains("yyy") Then
                    sb.Replace("yyy", CStr(_value))
                End If
                ' Only "yy" sequences left after the longer replacements reach this step.
                If format.Contains("yy") Then
                    sb.Replace("yy", Me.ToTwoDigitYearString())
                End If
                Return sb.ToString
            End If
        End If
    End Function

    Public Function ToTwoDigitYearString() As String
        ' Empty has no two-digit form and gives an empty string.
        If _value = 0 Then
            Return String.Empty
        End If
        ' Padding to four digits keeps Substring(2, 2) in range, so 1999 gives "99" and 2005
        ' gives "05".
        Return _value.ToString(FourDigitFormat).Substring(2, 2)
    End Function

    ''' <summary>
    ''' Compares two YearValue values and returns an integer that indicates their relationship.
    ''' </summary>
    ''' <param name="yv1">The first YearValue value to compare.</param>
    ''' <param name="yv2"> The second YearValue value to compare.</param>
    ''' <returns>A signed number indicating the relative values of <paramref name="yv1" /> and <paramref name="yv2" />.</returns>
    ''' <remarks>Returns -1 if yv1 _value is less than yv2 _value, 0 if they are equal, and 1 if the first
    ''' is greater than the second.</remarks>
    Public Shared Function Compare(ByVal yv1 As YearValue, ByVal yv2 As YearValue) As Integer
        ' Returns only -1, 0 or 1. Empty (0) sorts before every real year.
        If (yv1 = yv2) Then
            Return 0
        ElseIf (yv1 > yv2) Then
            Return 1
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Parses a String value and returns the equivalent YearValue value.
    ''' </summary>
    ''' <param name="s">A string containing the YearValue value to be parsed.</param>
    ''' <returns>The YearValue.</returns>
    ''' <exception cref="ArgumentNullException">The string to parse is <c>null</c></exception>
    ''' <exception cref="FormatException">The string does not represent a value</exception>
    Public Shared Function Parse(ByVal s As String) As YearValue
        ' Parse throws for Nothing, while TryParse only returns False.
        If s Is Nothing Then
            Throw New ArgumentNullException("s")
        End If

        ' Stays at its default value unless TryParse succeeds.
        Dim parsedValue As YearValue

        If YearValue.TryParse(s, parsedValue) Then
            Return parsedValue
        Else
            ' The resource message is formatted with the rejected input.
            Throw New FormatException(String.Format(My.Resources.Errors.YearValue_InvalidYearValue, s))
        End If
    End Function

    ''' <summary>
    '''    Tries to parse a string representing a Year. The current calendar's two digit
    '''    year setting is used for two digit numbers.
    ''' </summary>
    ''' <param name="s">The string to attempt to parse.</param>
    ''' <param name="result">The parsed YearValue.</param>
    ''' <returns>True, if <paramref name="s" /> represents a Year.</returns>
    Public Shared Function TryParse(ByVal s As String, ByRef result As YearValue) As Boolean
        ' A Nothing input leaves result unchanged.
        If s Is Nothing Then
            Return False
        End If

        Dim value As Integer
        If Integer.TryParse(s, value) Then
            ' Only input exactly two characters long and not negative is expanded. "7" is read
            ' as year 7 and rejected, while "07" is expanded by the calendar. Leading or trailing
            ' spaces change the length and so skip expansion.
            If s.Length = 2 AndAlso value >= 0 Then
                ' The result depends on the current culture's calendar and its two-digit year
                ' window, so the same text can give different years under different cultures.
                value = Globalization.DateTimeFormatInfo.CurrentInfo.Calendar.ToFourDigitYear(value)
            End If
            ' Zero passes and yields Empty. Any other value must lie in 1753 through 9999, so
            ' "1700" fails.
            If value <> 0 AndAlso (value < MinValue OrElse value > MaxValue) Then
                Return False
            End If

            ' The field is set directly, bypassing the constructor, which would throw for 0
            ' and so could not produce Empty.
            result = New YearValue
            result._value = value

            Return True
        End If
        Return False
    End Function


    ''' <summary>
    '''   Compares this instance to a specified object and returns an indication of 
    '''   their relative values.
    ''' </summary>
    ''' <param name="obj">An object to compare, or null.</param>
    ''' <returns>
    '''   A signed number indicating the relative values of this instance and value.
    '''   <list type="table">
    '''     <listheader>
    '''       <term>Return Value</term>
    '''       <description>Description</description>
    '''     </listheader>
    '''     <item>
    '''       <term>Less than zero</term>
    '''       <description>
    '''         This instance is earlier than value.
    '''       </description>
    '''     </item>
    '''     <item>
    '''       <term>Zero</term>
    '''       <description>
    '''         This instance is the same as value.
    '''       </description>
    '''     </item>
    '''     <item>
    '''       <term>Greater than zero</term>
    '''       <description>
    '''         This instance is later than value.
    '''       </description>
    '''     </item>
    '''   </list>
    ''' </returns>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        ' Any other type, including Nothing, returns 1, so a YearValue sorts after them.
        If TypeOf obj Is YearValue Then
            Return Compare(Me, DirectCast(obj, YearValue))
        End If
        Return 1
    End Function

    ''' <summary>
    '''   Compares this instance to a specified YearValue and returns an indication of 
    '''   their relative values.
    ''' </summary>
    ''' <param name="other">A object to compare</param>
    ''' <returns>
    '''   A signed number indicating the relative values of this instance and other.
    '''   <list type="table">
    '''     <listheader>
    '''       <term>Return Value</term>
    '''       <description>Description</description>
    '''     </listheader>
    '''     <item>
    '''       <term>Less than zero</term>
    '''       <description>
    '''         This instance is earlier than other.
    '''       </description>
    '''     </item>
    '''     <item>
    '''       <term>Zero</term>
    '''       <description>
    '''         This instance is the same as other.
    '''       </description>
    '''     </item>
    '''     <item>
    '''       <term>Greater than zero</term>
    '''       <description>
    '''         This instance is later than other.
    '''       </description>
    '''     </item>
    '''   </list>
    ''' </returns>
    Public Function CompareTo(ByVal other As YearValue) As Integer Implements IComparable(Of YearValue).CompareTo
        ' Same ordering as the operators: Empty first, then years in ascending order.
        Return Compare(Me, other)
    End Function

    ''' <summary>
    '''   Converts the numeric value of this instance to its equivalent string
    '''   According to the specified format
    ''' </summary>
    ''' <returns>The string representation of the value of this instance, as specified by format.</returns>
    ''' <param name="format">A format string.</param>
    ''' <param name="formatProvider">An object that supplies format information.</param>
    Public Overloads Function ToString(ByVal format As String, ByVal formatProvider As IFormatProvider) As String Implements IFormattable.ToString
        ' formatProvider is ignored, so culture has no effect on the output.
        Return Me.ToString(format)
    End Function

#Region "IXmlSerializable"
    ''' <summary>
    ''' Returns no schema for this type.
    ''' </summary>
    Private Function GetSchema() As XmlSchema Implements IXmlSerializable.GetSchema
        ' No schema is published. Serialization relies only on ReadXml and WriteXml.
        Return Nothing
    End Function


    ''' <summary>
    ''' Reads the year value that was serialized.
    ''' </summary>
    ''' <param name="reader">The XML reader to read the value from.</param>
    ''' <exception cref="ArgumentNullException">The XmlReader is null.</exception>
    Private Sub ReadXml(ByVal reader As XmlReader) Implements IXmlSerializable.ReadXml
        If reader Is Nothing Then
            Throw New ArgumentNullException("reader")
        End If
        ' The element text is stored as parsed, without the constructor. "0000" from WriteXml
        ' therefore reads back as Empty, and non-numeric text throws FormatException.
        Me._value = Integer.Parse(reader.ReadElementContentAsString())
    End Sub

    ''' <summary>
    ''' Writes the year to be serialized as a four digit number.
    ''' </summary>
    ''' <param name="writer">The XML writer to write the value to.</param>
    ''' <exception cref="ArgumentNullException">The XmlWriter is null.</exception>
    Private Sub WriteXml(ByVal writer As XmlWriter) Implements IXmlSerializable.WriteXml
        If writer Is Nothing Then
            Throw New ArgumentNullException("writer")
        End If
        ' Always writes four digits, so Empty is written as "0000".
        writer.WriteString(_value.ToString(FourDigitFormat))
    End Sub
#End Region
End Structure
