Partial Public Structure MonthDay

#Region "TryParse and TryParseExact workers"

  ''' <summary>
  ''' Converts the specified string to its MonthDay equivalent using the specified style.
  ''' </summary>
  ''' <param name="s">A string containing a Month and day to convert.</param>
  ''' <param name="style">One of the enumeration values that specifies both the style and format of s.</param>
  ''' <param name="result">When this method returns, contains the MonthDay equivalent to s, if the conversion succeeded.</param>
  ''' <returns>True if s was converted successfully; otherwise, False.</returns>
  ''' <remarks>
  ''' Display text is read by a helper made for the current culture, so empty text is Empty, as
  ''' ToString writes it. Storage text is "MMdd", where "0000" is Empty. Nothing returns False.
  ''' </remarks>
  Public Shared Function TryParse(ByVal s As String, ByVal style As MonthDayStyle, ByRef result As MonthDay) As Boolean
    Dim month As Integer
    Dim day As Integer

    If s Is Nothing Then
      Return False
    End If

    If style = MonthDayStyle.DisplayFormat Then
      Dim helper As New MonthDayHelper()
      If Not helper.ParseDate(s, day, month) Then
        Return False
      End If

      ' Empty text leaves both parts at -1.
      If month < 0 AndAlso day < 0 Then
        result = MonthDay.Empty
        Return True
      End If

    ElseIf s = MonthDay.EmptyStorageString Then
      result = MonthDay.Empty
      Return True

    Else
      If s.Length <> 4 Then
        Return False
      End If
      For Each c As Char In s
        If c < "0"c OrElse c > "9"c Then
          Return False
        End If
      Next
      month = Integer.Parse(s.Substring(0, 2))
      day = Integer.Parse(s.Substring(2, 2))
    End If

    Return TrySet(month, day, result)
  End Function

  ''' <summary>
  ''' Converts the specified string to its MonthDay equivalent using the specified format.
  ''' </summary>
  ''' <remarks>
  ''' The inverse of ToString(format): M and d runs are read back as ToString writes them, and any
  ''' other character must match as it stands. A null or empty format reads the display format;
  ''' empty text is Empty.
  ''' </remarks>
  Public Shared Function TryParseExact(ByVal s As String, ByVal format As String, ByRef result As MonthDay) As Boolean
    Dim year As Integer
    Dim month As Integer
    Dim day As Integer

    If s Is Nothing Then
      Return False
    End If

    If String.IsNullOrEmpty(format) Then
      Return MonthDay.TryParse(s, MonthDayStyle.DisplayFormat, result)
    End If

    If s.Length = 0 Then
      result = MonthDay.Empty
      Return True
    End If

    If Not FuzzyDate.TryMatchExact(s, format, False, year, month, day) Then
      Return False
    End If

    Return TrySet(month, day, result)
  End Function

  Private Shared Function TrySet(ByVal month As Integer, ByVal day As Integer, ByRef result As MonthDay) As Boolean
    If Not IsValidMonth(month) OrElse Not IsValidDay(month, day) Then
      Return False
    End If

    result = New MonthDay(month, day)
    Return True
  End Function

#End Region

End Structure
