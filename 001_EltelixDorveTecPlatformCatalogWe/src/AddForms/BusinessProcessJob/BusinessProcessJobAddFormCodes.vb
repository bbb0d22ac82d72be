' Translates between the display texts of the job form's schedule choices and the matching enum
' values declared on BusinessProcessJobAddFormData. Each of the four value sets has three shared
' functions: GetList returns the texts in display order, GetId maps a text to its enum value, and
' GetDescription maps the value back to its text. GetId throws ArgumentOutOfRangeException for
' text it does not recognise, while GetDescription returns String.Empty for an unmatched value, so
' only the text-to-value direction fails loudly. Within a set, the array and both Select Case
' blocks must use identical texts, or a choice offered by GetList could not be converted.
Option Strict On
Option Explicit On

Namespace AddForms.BusinessProcessJob
    ''' <summary>
    ''' Holds shared lookups only; the private constructor blocks instantiation.
    ''' </summary>
    Public NotInheritable Class BusinessProcessJobAddFormCodes

        Private Sub New()
        End Sub

        ''' <summary>
        ''' A new array is built on each call, so a caller can change its copy without affecting
        ''' later calls; the order here is the order in which the choices are offered.
        ''' </summary>
        Public Shared Function SCHEDULEFREQUENCYTYPEVALUES_GetList() As String()
            Dim retVal As String() = New String() {"One time", "Daily", "Weekly", "Monthly", "Start when SQL Server Agent service starts", "Start when the computer becomes idle"}
            Return retVal
        End Function

        ''' <summary>
        ''' The description must equal one of the GetList texts; for example, "One time" maps to
        ''' One_Time, while an empty string or Nothing falls through to Case Else.
        ''' </summary>
        Public Shared Function SCHEDULEFREQUENCYTYPEVALUES_GetId(ByVal description As String) As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES
            Select Case description
                Case "One time"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES.One_Time
                Case "Daily"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES.Daily
                Case "Weekly"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES.Weekly
                Case "Monthly"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES.Monthly
                Case "Start when SQL Server Agent service starts"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES.Start_When_SQL_Server_Agent_Service_Starts
                Case "Start when the computer becomes idle"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES.Start_When_The_Computer_Becomes_Idle
                Case Else
                    ' The exception's ParamName is "description", so an unknown text never comes
                    ' back as a valid enum value.
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Inverse of GetId. The enum names use underscores and different casing (for example
        ''' Start_When_SQL_Server_Agent_Service_Starts), so Enum.ToString would not reproduce the
        ''' display text.
        ''' </summary>
        Public Shared Function SCHEDULEFREQUENCYTYPEVALUES_GetDescription(ByVal id As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES) As String
            Select Case id
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES.One_Time
                    Return "One time"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES.Daily
                    Return "Daily"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES.Weekly
                    Return "Weekly"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES.Monthly
                    Return "Monthly"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES.Start_When_SQL_Server_Agent_Service_Starts
                    Return "Start when SQL Server Agent service starts"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES.Start_When_The_Computer_Becomes_Idle
                    Return "Start when the computer becomes idle"
                Case Else
                    ' Any value outside the six cases, such as an integer cast to the enum,
                    ' returns String.Empty instead of throwing.
                    Return String.Empty
            End Select
        End Function
        ''' <summary>
        ''' Five choices, in display order from First to Last.
        ''' </summary>
        Public Shared Function SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES_GetList() As String()
            Dim retVal As String() = New String() {"First", "Second", "Third", "Fourth", "Last"}
            Return retVal
        End Function

        ''' <summary>
        ''' Unknown text throws ArgumentOutOfRangeException, as it does for the frequency type.
        ''' </summary>
        Public Shared Function SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES_GetId(ByVal description As String) As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES
            Select Case description
                Case "First"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.First
                Case "Second"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Second
                Case "Third"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Third
                Case "Fourth"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Fourth
                Case "Last"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Last
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Round trip example: GetId("Last") gives Last, and GetDescription(Last) returns "Last"
        ''' again; unmatched values give String.Empty.
        ''' </summary>
        Public Shared Function SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES_GetDescription(ByVal id As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES) As String
            Select Case id
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.First
                    Return "First"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Second
                    Return "Second"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Third
                    Return "Third"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Fourth
                    Return "Fourth"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Last
                    Return "Last"
                Case Else
                    Return String.Empty
            End Select
        End Function
        ''' <summary>
        ''' Ten choices: the seven days Sunday to Saturday, followed by "Day", "Weekday" and
        ''' "Weekend day".
        ''' </summary>
        Public Shared Function SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES_GetList() As String()
            Dim retVal As String() = New String() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Day", "Weekday", "Weekend day"}
            Return retVal
        End Function

        Public Shared Function SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES_GetId(ByVal description As String) As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES
            Select Case description
                Case "Sunday"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Sunday
                Case "Monday"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Monday
                Case "Tuesday"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Tuesday
                Case "Wednesday"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Wednesday
                Case "Thursday"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Thursday
                Case "Friday"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Friday
                Case "Saturday"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Saturday
                Case "Day"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Day
                Case "Weekday"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Weekday
                ' The text has a space and a lower-case "day", while the enum member is
                ' Weekend_Day; the two must change together with the GetList entry and the
                ' description case.
                Case "Weekend day"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Weekend_Day
                Case Else
                    ' Any text outside the ten list entries ends here and throws.
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Mirror of the GetId mapping; keeping the texts identical to the GetList entries lets
        ''' GetDescription output be passed straight back into GetId.
        ''' </summary>
        Public Shared Function SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES_GetDescription(ByVal id As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES) As String
            Select Case id
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Sunday
                    Return "Sunday"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Monday
                    Return "Monday"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Tuesday
                    Return "Tuesday"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Wednesday
                    Return "Wednesday"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Thursday
                    Return "Thursday"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Friday
                    Return "Friday"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Saturday
                    Return "Saturday"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Day
                    Return "Day"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Weekday
                    Return "Weekday"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Weekend_Day
                    Return "Weekend day"
                Case Else
                    ' Unmatched enum values return String.Empty, which GetId would reject, so they
                    ' do not survive a round trip.
                    Return String.Empty
            End Select
        End Function
        ''' <summary>
        ''' Two units, Minutes and then Hours.
        ''' </summary>
        Public Shared Function SCHEDULEFREQUENCYSUBDAYTYPEVALUES_GetList() As String()
            Dim retVal As String() = New String() {"Minutes", "Hours"}
            Return retVal
        End Function

        ''' <summary>
        ''' Only "Minutes" and "Hours" are accepted; any other text throws
        ''' ArgumentOutOfRangeException.
        ''' </summary>
        Public Shared Function SCHEDULEFREQUENCYSUBDAYTYPEVALUES_GetId(ByVal description As String) As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES
            Select Case description
                Case "Minutes"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES.Minutes
                Case "Hours"
                    Return BusinessProcessJobAddFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES.Hours
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Returns the same two texts as GetList, and String.Empty for any other enum value.
        ''' </summary>
        Public Shared Function SCHEDULEFREQUENCYSUBDAYTYPEVALUES_GetDescription(ByVal id As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES) As String
            Select Case id
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES.Minutes
                    Return "Minutes"
                Case BusinessProcessJobAddFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES.Hours
                    Return "Hours"
                Case Else
                    Return String.Empty
            End Select
        End Function
    End Class
End Namespace
