' Translates between the display text of the form's four code lists and the enum values that
' BatchNumberingSchemeEditFormData stores and sends. Each list has three shared functions: GetList
' returns the texts in enum order, GetId maps a text to its enum member, and GetDescription maps a
' member back to text. GetId raises ArgumentOutOfRangeException for text it does not list.
' GetDescription never throws and returns String.Empty for an id outside the enum. The class holds
' no state and cannot be instantiated.
Option Strict On
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.BatchNumberingScheme

    ' /// <summary>
    ' /// Classes that contain the string constants for the code fields assigned to each
    ' /// data list on this form.  These classes provide convenient compile-time checking
    ' /// of the codes used in this form and intellisense lists of the code values that
    ' /// can be used with each data list.  However, these class are entirely optional.
    ' /// You can always simply use strings in your code.
    ' /// </summary>
    Public NotInheritable Class BatchNumberingSchemeEditFormCodes

        ''' <summary>
        ''' The private constructor blocks instances, since every member is Shared.
        ''' </summary>
        Private Sub New()
        End Sub

        ' /// <summary>
        ' /// Holds code constants for the SEQUENCEPLACECODE list
        ' /// </summary>
        Public Shared Function SEQUENCEPLACECODEVALUES_GetList() As String()

            ' An upper bound of 2 gives three slots, one per SEQUENCEPLACECODEVALUES member, so
            ' slot i corresponds to enum value i + 1.
            Dim list(2) As String

            list(0) = ""
            list(1) = ""
            list(2) = ""

            ' Each call builds a fresh array, so a caller that edits the returned array does not
            ' change later results.
            Return list

        End Function

        ''' <summary>
        ''' This is the inverse of SEQUENCEPLACECODEVALUES_GetDescription. Text that no Case matches
        ''' raises ArgumentOutOfRangeException naming the description parameter, rather than
        ''' returning a default member.
        ''' </summary>
        Public Shared Function SEQUENCEPLACECODEVALUES_GetId(description As String) As BatchNumberingSchemeEditFormData.SEQUENCEPLACECODEVALUES

            Select Case description

                Case ""
                    Return BatchNumberingSchemeEditFormData.SEQUENCEPLACECODEVALUES.Value1

                Case ""
                    Return BatchNumberingSchemeEditFormData.SEQUENCEPLACECODEVALUES.Value2

                Case ""
                    Return BatchNumberingSchemeEditFormData.SEQUENCEPLACECODEVALUES.Value3

                ' The throw is the only signal of unknown text, so callers that pass in user or
                ' server input must be ready to catch ArgumentOutOfRangeException.
                Case Else
                    Throw New ArgumentOutOfRangeException("description")

            End Select

        End Function

        ''' <summary>
        ''' Case Else handles any integer cast into the enum, not just the three members. SetValues
        ''' in the data class casts a raw Byte with CType and does no range check, so a value such
        ''' as 0 or 4 can arrive here.
        ''' </summary>
        Public Shared Function SEQUENCEPLACECODEVALUES_GetDescription(id As BatchNumberingSchemeEditFormData.SEQUENCEPLACECODEVALUES) As String

            Select Case id

                Case BatchNumberingSchemeEditFormData.SEQUENCEPLACECODEVALUES.Value1
                    Return ""

                Case BatchNumberingSchemeEditFormData.SEQUENCEPLACECODEVALUES.Value2
                    Return ""

                Case BatchNumberingSchemeEditFormData.SEQUENCEPLACECODEVALUES.Value3
                    Return ""

                Case Else
                    ' Returning String.Empty instead of throwing keeps display code working when a
                    ' stored code has no list entry.
                    Return System.String.Empty

            End Select

        End Function

        ' /// <summary>
        ' /// Holds code constants for the LABELPLACECODE list
        ' /// </summary>
        Public Shared Function LABELPLACECODEVALUES_GetList() As String()

            ' This has the same layout as the sequence list: three slots, with slot i for
            ' LABELPLACECODEVALUES value i + 1.
            Dim list(2) As String

            list(0) = ""
            list(1) = ""
            list(2) = ""

            Return list

        End Function

        ''' <summary>
        ''' Maps label placement text to its enum member. Unmatched text throws rather than falling
        ''' back to a default.
        ''' </summary>
        Public Shared Function LABELPLACECODEVALUES_GetId(description As String) As BatchNumberingSchemeEditFormData.LABELPLACECODEVALUES

            Select Case description

                Case ""
                    Return BatchNumberingSchemeEditFormData.LABELPLACECODEVALUES.Value1

                Case ""
                    Return BatchNumberingSchemeEditFormData.LABELPLACECODEVALUES.Value2

                Case ""
                    Return BatchNumberingSchemeEditFormData.LABELPLACECODEVALUES.Value3

                Case Else
                    Throw New ArgumentOutOfRangeException("description")

            End Select

        End Function

        ''' <summary>
        ''' Like the sequence version, this tolerates out-of-range ids from unchecked Byte casts by
        ''' falling through to Case Else.
        ''' </summary>
        Public Shared Function LABELPLACECODEVALUES_GetDescription(id As BatchNumberingSchemeEditFormData.LABELPLACECODEVALUES) As String

            Select Case id

                Case BatchNumberingSchemeEditFormData.LABELPLACECODEVALUES.Value1
                    Return ""

                Case BatchNumberingSchemeEditFormData.LABELPLACECODEVALUES.Value2
                    Return ""

                Case BatchNumberingSchemeEditFormData.LABELPLACECODEVALUES.Value3
                    Return ""

                Case Else
                    Return System.String.Empty

            End Select

        End Function

        ' /// <summary>
        ' /// Holds code constants for the DATEFORMATCODE list
        ' /// </summary>
        Public Shared Function DATEFORMATCODEVALUES_GetList() As String()

            ' Twenty slots, indexes 0 to 19, hold the texts for DATEFORMATCODEVALUES 1 to 20.
            ' list(i) is the text for value i + 1; for example, list(12) "MM/DD/YY" is
            ' Value13_MMDDYY = 13.
            Dim list(19) As String

            ' Indexes 0 to 5 are the dash-separated formats, 6 to 11 the unseparated ones, 12 to
            ' 17 the slash-separated ones, and 18 to 19 year only. Keeping this order keeps
            ' list(i) aligned with enum value i + 1.
            list(0) = "MM-DD-YY"

            list(1) = "MM-DD-YYYY"

            list(2) = "MM-YY"

            list(3) = "MM-YYYY"

            list(4) = "DD-MM-YY"

            list(5) = "DD-MM-YYYY"

            ' The enum member names for values 1 to 6 drop the separators. So member MMDDYY (1)
            ' means "MM-DD-YY", while Value7_MMDDYY (7) means the unseparated "MMDDYY". Choose
            ' members by value, not by name.
            list(6) = "MMDDYY"

            list(7) = "MMDDYYYY"

            list(8) = "MMYY"

            list(9) = "MMYYYY"

            list(10) = "DDMMYY"

            list(11) = "DDMMYYYY"

            list(12) = "MM/DD/YY"

            list(13) = "MM/DD/YYYY"

            list(14) = "MM/YY"

            list(15) = "MM/YYYY"

            list(16) = "DD/MM/YY"

            list(17) = "DD/MM/YYYY"

            list(18) = "YY"

            list(19) = "YYYY"

            Return list

        End Function

        ''' <summary>
        ''' Lookup is by exact text: "MM/YY" returns Value15_MMYY (15). A different spelling such as
        ''' "MM.YY" reaches Case Else and throws.
        ''' </summary>
        Public Shared Function DATEFORMATCODEVALUES_GetId(description As String) As BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES

            Select Case description

                Case "MM-DD-YY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.MMDDYY

                Case "MM-DD-YYYY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.MMDDYYYY

                Case "MM-YY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.MMYY

                Case "MM-YYYY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.MMYYYY

                Case "DD-MM-YY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.DDMMYY

                Case "DD-MM-YYYY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.DDMMYYYY

                Case "MMDDYY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value7_MMDDYY

                Case "MMDDYYYY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value8_MMDDYYYY

                Case "MMYY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value9_MMYY

                Case "MMYYYY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value10_MMYYYY

                Case "DDMMYY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value11_DDMMYY

                Case "DDMMYYYY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value12_DDMMYYYY

                Case "MM/DD/YY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value13_MMDDYY

                Case "MM/DD/YYYY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value14_MMDDYYYY

                Case "MM/YY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value15_MMYY

                Case "MM/YYYY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value16_MMYYYY

                Case "DD/MM/YY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value17_DDMMYY

                Case "DD/MM/YYYY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value18_DDMMYYYY

                ' YY and YYYY carry no month or day part, and they are the only date codes whose
                ' member names match their text exactly.
                Case "YY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.YY

                Case "YYYY"
                    Return BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.YYYY

                Case Else
                    Throw New ArgumentOutOfRangeException("description")

            End Select

        End Function

        ''' <summary>
        ''' This mirrors GetId case for case. A value added to DATEFORMATCODEVALUES needs a matching
        ''' entry here, in GetList and in GetId. Otherwise the new code shows as empty text and
        ''' cannot be looked up.
        ''' </summary>
        Public Shared Function DATEFORMATCODEVALUES_GetDescription(id As BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES) As String

            Select Case id

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.MMDDYY
                    Return "MM-DD-YY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.MMDDYYYY
                    Return "MM-DD-YYYY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.MMYY
                    Return "MM-YY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.MMYYYY
                    Return "MM-YYYY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.DDMMYY
                    Return "DD-MM-YY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.DDMMYYYY
                    Return "DD-MM-YYYY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value7_MMDDYY
                    Return "MMDDYY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value8_MMDDYYYY
                    Return "MMDDYYYY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value9_MMYY
                    Return "MMYY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value10_MMYYYY
                    Return "MMYYYY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value11_DDMMYY
                    Return "DDMMYY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value12_DDMMYYYY
                    Return "DDMMYYYY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value13_MMDDYY
                    Return "MM/DD/YY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value14_MMDDYYYY
                    Return "MM/DD/YYYY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value15_MMYY
                    Return "MM/YY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value16_MMYYYY
                    Return "MM/YYYY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value17_DDMMYY
                    Return "DD/MM/YY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.Value18_DDMMYYYY
                    Return "DD/MM/YYYY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.YY
                    Return "YY"

                Case BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES.YYYY
                    Return "YYYY"

                ' Value 0 lands here. It is the default of DATEFORMATCODE when SetValues finds no
                ' DATEFORMATCODE field or the parameterless constructor is used.
                Case Else
                    Return System.String.Empty

            End Select

        End Function

        ' /// <summary>
        ' /// Holds code constants for the DATEFORMATPLACECODE list
        ' /// </summary>
        Public Shared Function DATEFORMATPLACECODEVALUES_GetList() As String()

            ' Three slots, with slot i for DATEFORMATPLACECODEVALUES value i + 1, the same shape
            ' as the other placement lists.
            Dim list(2) As String

            list(0) = ""
            list(1) = ""
            list(2) = ""

            Return list

        End Function

        ''' <summary>
        ''' Maps date placement text to its enum member. Text outside the listed cases throws
        ''' ArgumentOutOfRangeException.
        ''' </summary>
        Public Shared Function DATEFORMATPLACECODEVALUES_GetId(description As String) As BatchNumberingSchemeEditFormData.DATEFORMATPLACECODEVALUES

            Select Case description

                Case ""
                    Return BatchNumberingSchemeEditFormData.DATEFORMATPLACECODEVALUES.Value1

                Case ""
                    Return BatchNumberingSchemeEditFormData.DATEFORMATPLACECODEVALUES.Value2

                Case ""
                    Return BatchNumberingSchemeEditFormData.DATEFORMATPLACECODEVALUES.Value3

                Case Else
                    Throw New ArgumentOutOfRangeException("description")

            End Select

        End Function

        ''' <summary>
        ''' Ids outside 1 to 3, including the 0 that an unset field holds, fall through to Case
        ''' Else.
        ''' </summary>
        Public Shared Function DATEFORMATPLACECODEVALUES_GetDescription(id As BatchNumberingSchemeEditFormData.DATEFORMATPLACECODEVALUES) As String

            Select Case id

                Case BatchNumberingSchemeEditFormData.DATEFORMATPLACECODEVALUES.Value1
                    Return ""

                Case BatchNumberingSchemeEditFormData.DATEFORMATPLACECODEVALUES.Value2
                    Return ""

                Case BatchNumberingSchemeEditFormData.DATEFORMATPLACECODEVALUES.Value3
                    Return ""

                Case Else
                    Return System.String.Empty

            End Select

        End Function

    End Class

End Namespace
