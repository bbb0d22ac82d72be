Partial Public Structure HourMinute

#Region "TryParse worker"

  ''' <summary>
  ''' Converts the specified string to its HourMinute equivalent using the specified format provider.
  ''' </summary>
  ''' <param name="s">A string containing an Hour and minute to convert.</param>
  ''' <param name="provider">An object that supplies culture-specific formatting information.</param>
  ''' <param name="result">When this method returns, contains the HourMinute equivalent to s, if the conversion succeeded.</param>
  ''' <returns>True if s was converted successfully; otherwise, False.</returns>
  ''' <remarks>
  ''' Storage text is four digits "HHmm", and an empty string is the empty value. Any other text is
  ''' read as a time of day in the provider's culture (or the current one), such as "1:05 PM"
  ''' under en-US; text that also names a date is refused. Seconds are dropped.
  ''' </remarks>
  Public Shared Function TryParse(ByVal s As String, ByVal provider As IFormatProvider, ByRef result As HourMinute) As Boolean
    Dim dtfi As System.Globalization.DateTimeFormatInfo
    Dim parsed As DateTime
    Dim hhmm As Integer

    If s Is Nothing Then
      Return False
    End If

    If s = EmptyStorageString Then
      result = HourMinute.Empty
      Return True
    End If

    If s.Length = 4 AndAlso Integer.TryParse(s, System.Globalization.NumberStyles.None, System.Globalization.CultureInfo.InvariantCulture, hhmm) Then
      Dim hour As Integer = hhmm \ 100
      Dim minute As Integer = hhmm Mod 100
      If Not IsValidHour(hour) OrElse Not IsValidMinute(minute) Then
        Return False
      End If
      result = New HourMinute(hour, minute)
      Return True
    End If

    ' The provider is resolved as in ToString(format, provider).
    dtfi = Nothing
    If Not (provider Is Nothing) Then
      dtfi = TryCast(provider.GetFormat(GetType(System.Globalization.DateTimeFormatInfo)), System.Globalization.DateTimeFormatInfo)
    End If
    If dtfi Is Nothing Then
      dtfi = System.Globalization.DateTimeFormatInfo.CurrentInfo
    End If

    ' Without a date in the text the date part stays at DateTime.MinValue.
    If Not DateTime.TryParse(s, dtfi, System.Globalization.DateTimeStyles.NoCurrentDateDefault Or System.Globalization.DateTimeStyles.AllowWhiteSpaces, parsed) _
       OrElse parsed.Date <> DateTime.MinValue.Date Then
      Return False
    End If

    result = New HourMinute(parsed.Hour, parsed.Minute)
    Return True
  End Function

#End Region

End Structure
