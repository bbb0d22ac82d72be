Imports System.Xml.Serialization
Imports System.Globalization

''' <summary>
''' Represents the offset of a given time value from Coordinated Universal Time (UTC).
''' </summary>
''' <remarks><para>Use this structure as an alternative to the <see cref="System.DateTimeOffset" /> structure when you need to serialize date and time value or offset
''' information to a type that does not support the new Universal Serialization Format (ISO 8601). For more information about UBF, see <a href="http://www.w3.org/TR/NOTE-datetime">ISO 8601.</a></para>
''' <para>The value of this structure's DateTime property represents the local date and time in Coordinated Universal Time (UTC), 
''' while the value of this structure's OffsetMinutes property represents the time difference between local time and UTC.</para>
''' </remarks>
<Serializable(), XmlType([Namespace]:="bb_dorvetec_commontypes"), XmlRoot(ElementName:="DateTimeOffsetValue", [Namespace]:="bb_dorvetec_commontypes")> _
Public NotInheritable Class DateTimeOffsetValue

	''' <summary>
	''' Holds the clock reading at the stored offset, as taken from DateTimeOffset.DateTime. For
	''' example, 10:00+02:00 stores 10:00 with 120 minutes.
	''' </summary>
	Private _dateTime As DateTime
	Private _offsetMinutes As Integer

	''' <summary>
	''' Creates a new instance of the DateTimeOffsetValue structure.
	''' </summary>
	Public Sub New()
		' MinValue with a zero offset still converts to a DateTimeOffset without error.
		_dateTime = DateTime.MinValue
		_offsetMinutes = 0
	End Sub

	''' <summary>
	''' Creates a new instance of the DateTimeOffsetValue structure by using the supplied date and time and value offset.
	''' </summary>
	''' <param name="dateTime">A date and time in UTC.</param>
	''' <param name="offsetMinutes">The time difference, in minutes, between <paramref name="dateTime" /> and UTC. See the OffsetMinutes property.</param>
	Public Sub New(ByVal dateTime As DateTime, ByVal offsetMinutes As Integer)
		Me.DateTime = dateTime
		Me.OffsetMinutes = offsetMinutes
	End Sub

	''' <summary>
	''' Creates a new instance of the DateTimeOffsetValue structure from a TimeSpan.DateTimeOffset instance.
	''' </summary>
	''' <param name="dto">A DateTimeOffset instance.</param>
	Public Sub New(ByVal dto As DateTimeOffset)
		_dateTime = dto.DateTime
		' Offsets are whole minutes, so CInt loses nothing. For example, +05:30 becomes 330.
		_offsetMinutes = CInt(dto.Offset.TotalMinutes)
	End Sub

	''' <summary>
	''' Gets or sets the local date and time of a date and time and offset value.
	''' </summary>
	Public Property DateTime() As DateTime
		Get
			Return _dateTime
		End Get
		Set(ByVal value As DateTime)
			_dateTime = value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the time difference, in minutes, between a date and time value and Coordinated Universal Time (UTC).
	''' </summary>
	''' <remarks>Use values ranging from -720 to +840 inclusive. Positive values indicate times east of UTC; negative values indicate times west of UTC.</remarks>
	Public Property OffsetMinutes() As Integer
		Get
			Return _offsetMinutes
		End Get
		Set(ByVal value As Integer)
			' No range check is made here. An offset outside ±14 hours only fails later, when
			' ToDateTimeOffset builds the value.
			_offsetMinutes = value
		End Set
	End Property

	'''<summary>
	''' Returns a <see cref="System.DateTimeOffset" /> instance from this <see cref="DateTimeOffset" /> instance.
	''' </summary>
	''' <returns>A new <see cref="System.DateTimeOffset" /> instance.</returns>
	Public Function ToDateTimeOffset() As DateTimeOffset
		Dim dt As DateTime = _dateTime
		' The DateTimeOffset constructor throws if the offset exceeds ±14 hours. It also throws if
		' dt has Kind Utc with a nonzero offset, or Kind Local with an offset other than the local
		' zone. Every ToString and conversion depends on this call.
		Dim ts As New TimeSpan(0, _offsetMinutes, 0)
		Return New DateTimeOffset(dt, ts)
	End Function

	''' <summary>
	''' Converts the specified string representation of a date and time value to its DateTimeOffsetValue structure equivalent. A return value indicates whether the operation succeeded.
	''' </summary>
	''' <param name="s">A string that contains a date and time value to convert. This string must conform to "yyyy-MM-dd HH:mm:ss zzz" - see also Remarks.</param>
	''' <param name="value">When this method returns true, contains the DateTimeOffset structure equivalent to the date and time contained in s.
	''' When this method returns false, returns null instead.</param>
	''' <returns>true if <paramref name="s" /> was converted successfully; otherwise, false.</returns>
	Public Shared Function TryParse(ByVal s As String, ByRef value As DateTimeOffsetValue) As Boolean
		Dim dto As DateTimeOffset

		' Culture-sensitive parsing that accepts any format DateTimeOffset.TryParse accepts. Input
		' with no offset takes the local zone offset.
		If DateTimeOffset.TryParse(s, dto) Then
			value = New DateTimeOffsetValue(dto)
			Return True
		Else
			value = Nothing
			Return False
		End If
	End Function

	Public Overrides Function ToString() As String
		Dim dto As DateTimeOffset = ToDateTimeOffset()

		Return dto.ToString()
	End Function

	Public Overloads Function ToString(ByVal format As String, ByVal formatProvider As IFormatProvider) As String
		Dim dto As DateTimeOffset = ToDateTimeOffset()

		Return dto.ToString(format, formatProvider)
	End Function

	Public Overloads Function ToString(ByVal formatProvider As IFormatProvider) As String
		Dim dto As DateTimeOffset = ToDateTimeOffset()

		Return dto.ToString(formatProvider)
	End Function

	Public Overloads Function ToString(ByVal format As String) As String
		Dim dto As DateTimeOffset = ToDateTimeOffset()

		Return dto.ToString(format)
	End Function

	''' <summary>
	''' Implicitly converts the specified DateTimeOffsetValue structure to its String equivalent.
	''' </summary>
	''' <param name="dtoValue">A DateTimeOffsetValue instance.</param>
	Public Shared Widening Operator CType(ByVal dtoValue As DateTimeOffsetValue) As String
		' Uses the round-trip "o" format, for example 10:00:00.0000000+02:00 after the date, which
		' Parse reads back.
		If dtoValue Is Nothing Then Return Nothing

		Dim dto As DateTimeOffset = dtoValue.ToDateTimeOffset
		Return dto.ToString("o")
	End Operator

	''' <summary>
	''' Converts the specified DateTimeOffsetValue structure to a DateTimeOffset structure. You do not always need to use this method; the compiler will do it for you.
	''' </summary>
	''' <param name="dtoValue">A DateTimeOffsetValue instance.</param>
	Public Shared Widening Operator CType(ByVal dtoValue As DateTimeOffsetValue) As DateTimeOffset
		' Return Nothing in a function returning DateTimeOffset yields the default value, MinValue
		' with a zero offset, not an error.
		If dtoValue Is Nothing Then Return Nothing

		Return dtoValue.ToDateTimeOffset
	End Operator

	''' <summary>
	''' Explicitly converts the specified DateTimeOffset structure to a DateTimeOffsetValue structure.
	''' </summary>
	''' <param name="dto">A DateTimeOffset instance.</param>
	Public Shared Narrowing Operator CType(ByVal dto As DateTimeOffset) As DateTimeOffsetValue
		Return New DateTimeOffsetValue(dto)
	End Operator

	''' <summary>
	''' Explicitly converts the specified String to a DateTimeOffsetValue structure. Throws an exception if the supplied value cannot be converted.
	''' </summary>
	''' <param name="s">A String representing a date and time</param>
	Public Shared Narrowing Operator CType(ByVal s As String) As DateTimeOffsetValue
		If s Is Nothing Then Return Nothing

		Return DateTimeOffsetValue.Parse(s)
	End Operator

	''' <summary>Converts a String into a DateTimeOffsetValue instance using the sortable "round-trip" (o) format.</summary>
	''' <param name="roundTripDateString">A string in the form "yyyy-MM-ddTHH:mm:ss.fffffffzzz"</param>
	Public Shared Function Parse(ByVal roundTripDateString As String) As DateTimeOffsetValue
		If roundTripDateString Is Nothing Then Throw New ArgumentNullException("roundTripDateString")

		' RoundtripKind keeps the offset as written. The Nothing provider means the current
		' culture is used.
		Dim dateTimeOffset As DateTimeOffset = DateTimeOffset.Parse(roundTripDateString, Nothing, DateTimeStyles.RoundtripKind)
		Return New DateTimeOffsetValue(dateTimeOffset)
	End Function

	''' <summary>
	''' Both the clock time and the offset must match. The same instant written as 10:00+02:00 and
	''' as 08:00+00:00 is therefore unequal.
	''' </summary>
	Public Overrides Function Equals(ByVal obj As Object) As Boolean
		If TypeOf obj Is DateTimeOffsetValue Then
			Dim other As DateTimeOffsetValue = DirectCast(obj, DateTimeOffsetValue)
			If (Not Me.DateTime.Equals(other.DateTime)) OrElse (Not Me.OffsetMinutes.Equals(other.OffsetMinutes)) Then Return False

			Return True
		Else
			Return False
		End If
	End Function

	Public Overrides Function GetHashCode() As Integer
		Return Me.DateTime.GetHashCode() Xor Me.OffsetMinutes.GetHashCode()
	End Function

End Class
