' Formats a phone number string by stripping separators, checking that the digits parse as an
' Int64, and picking a custom numeric mask from the format code and the digit count. Any text from
' the first character that is not a digit, whitespace, parenthesis, hyphen or dot is kept aside as
' an extension and appended after formatting. When the code is Unformatted, the digits do not
' parse, or no mask fits the length, the input is returned untouched. GetFormattedDigits puts back
' leading zeros that the Int64 value would lose.
Imports System.Text.RegularExpressions

Public Enum PhoneFormatCode As Integer
    Unformatted = 0
    Format1
    Format2
    Format3
    Format4
    Format5
    Format6
    Format7
    Format8
    Format9
    Format10
End Enum

Public NotInheritable Class PhoneFormatHelper
    ''' <summary>
    ''' This default is kept by the parameterless constructor and used by the instance
    ''' FormatPhoneNumber.
    ''' </summary>
    Private _formatCode As PhoneFormatCode = PhoneFormatCode.Format1


    Public Sub New()
    End Sub

    Public Sub New(ByVal format As PhoneFormatCode)
        _formatCode = format
    End Sub

    Public ReadOnly Property FormatCode() As PhoneFormatCode
        Get
            Return _formatCode
        End Get
    End Property


    Public Function FormatPhoneNumber(ByVal number As String) As String
        Return FormatPhoneNumber(number, FormatCode)
    End Function

    ''' <summary>
    ''' Null or empty input yields String.Empty rather than Nothing.
    ''' </summary>
    Public Shared Function FormatPhoneNumber(ByVal number As String, ByVal formatCode As PhoneFormatCode) As String
        If String.IsNullOrEmpty(number) Then
            Return String.Empty
        End If

        Dim numberLong As Int64
        Dim tempValue As String = number

        ' Whitespace is allowed, so for "555-1234 x12" the match is at the x, giving ext " x12"
        ' and digits "5551234". A leading "+" matches at index 0, which leaves no digits, so the
        ' input is returned.
        Dim match As Match = Regex.Match(tempValue, "[^0-9\s\(\)\-\.]")
        Dim ext As String = String.Empty

        'Ensures that any letters will be extracted as an extension
        If (match.Success) Then
            ext = " " & tempValue.Substring(match.Index)
            tempValue = tempValue.Substring(0, match.Index)
        End If

        tempValue = Regex.Replace(tempValue, "[\s\(\)\-\.]", String.Empty)

        'Any invalid phone number will just be returned.
        If formatCode = PhoneFormatCode.Unformatted OrElse Not Int64.TryParse(tempValue, numberLong) Then
            Return number
        End If

        Dim phoneMask As String = String.Empty
        Select Case formatCode
            Case PhoneFormatCode.Format1
                Select Case tempValue.Length
                    Case 7
                        phoneMask = "###-####"
                    Case 10
                        phoneMask = "(###) ###-####"
                    Case 11
                        'The check for 11 digits.  If the number starts with a 1, the 1 would be dropped.
                        If tempValue.StartsWith("1") Then
                            tempValue = tempValue.Remove(0, 1)
                            ' Keeps the number in step with the trimmed string, for example
                            ' 15551234567 - 10000000000 = 5551234567. An 11-digit number that does
                            ' not start with 1 gets no mask.
                            numberLong -= 10000000000
                            phoneMask = "(###) ###-####"
                        End If
                End Select
            Case PhoneFormatCode.Format2
                Select Case tempValue.Length
                    Case 6
                        phoneMask = "######"
                    Case 11
                        phoneMask = "(#####) ######"
                End Select
            Case PhoneFormatCode.Format3
                Select Case tempValue.Length
                    Case 8
                        phoneMask = "#### ####"
                    Case 11
                        phoneMask = "(###) #### ####"
                End Select
            Case PhoneFormatCode.Format4
                Select Case tempValue.Length
                    Case 7
                        phoneMask = "### ####"
                    Case 11
                        phoneMask = "(####) ### ####"
                End Select
            Case PhoneFormatCode.Format5
                Select Case tempValue.Length
                    Case 7
                        phoneMask = "### ####"
                    Case 9
                        phoneMask = "(##) ### ####"
                End Select
            Case PhoneFormatCode.Format6
                Select Case tempValue.Length
                    Case 8
                        phoneMask = "#### ####"
                    Case 10
                        phoneMask = "(##) #### ####"
                End Select
            Case PhoneFormatCode.Format7
                If (tempValue.Length = 10) Then
                    phoneMask = "#### ### ###"
                End If
            Case PhoneFormatCode.Format8
                If (tempValue.Length = 11) Then
                    phoneMask = "#### ### ####"
                End If
            Case PhoneFormatCode.Format9
                If (tempValue.Length = 9) Then
                    phoneMask = "### ### ###"
                End If
            Case PhoneFormatCode.Format10
                If (tempValue.Length = 10) Then
                    phoneMask = "### ### ####"
                End If
            ' This branch is reached only by integer values cast to PhoneFormatCode that lie
            ' outside the defined codes.
            Case Else
                Return number
        End Select

        ' An empty mask means the digit count has no layout for this code, so the input is
        ' returned as given.
        If phoneMask <> String.Empty Then
            Return GetFormattedDigits(tempValue, numberLong, phoneMask, ext)
        Else
            Return number
        End If

    End Function

    ''' <summary>
    ''' A '#' placeholder prints nothing where the value has no digit, so leading zeros dropped by
    ''' Int64 would vanish. For each leading '0' in tempValue, the leftmost remaining '#' becomes
    ''' '0', which always prints a digit, and the loop stops at the first non-zero digit. For
    ''' example, Format2 with "01234567890" turns the mask into "(0####) ######", and 1234567890
    ''' prints as "(01234) 567890".
    ''' </summary>
    Private Shared Function GetFormattedDigits(ByVal tempValue As String, ByVal digits As Int64, ByVal phoneFormat As String, ByVal ext As String) As String
        Dim index As Integer
        Dim ch As Char

        For i As Integer = 0 To tempValue.Length - 1
            ch = tempValue.Chars(i)
            If ch = CType("0", Char) Then
                index = phoneFormat.IndexOf("#")
                If index >= 0 Then
                    phoneFormat = Left(phoneFormat, index) & "0" & Right(phoneFormat, phoneFormat.Length - (index + 1))
                End If
            Else
                Exit For
            End If
        Next

        ' The parentheses, spaces and hyphens in the mask print as literals, and ext is appended
        ' after formatting so its letters are not read as format characters.
        Return digits.ToString(phoneFormat) & ext

    End Function
End Class
