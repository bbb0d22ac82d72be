' Translates between display strings and enum values for four schedule settings of the business
' process job edit form: frequency type, monthly relative interval, monthly relative frequency and
' sub-day unit. Each setting has three shared functions: one returns its display strings in a
' fixed order, one turns a string back into the enum value, and one turns an enum value into its
' string. The three must be kept in step, because a string added to a list but not to the matching
' GetId throws when passed in, and one missing from GetDescription comes back empty. No state is
' kept, and every call builds its result anew.
Namespace EditForms.BusinessProcessJob
Public NotInheritable Class BusinessProcessJobEditFormCodes
    ''' <summary>
    ''' The private constructor keeps the class from being instantiated, so its members are reached
    ''' only through the type name.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Returns a new six-element array on each call, so a caller may sort or change it without
    ''' affecting later calls.
    ''' </summary>
    Public Shared Function SCHEDULEFREQUENCYTYPEVALUES_GetList() As String()
        Return New String() {"One time", "Daily", "Weekly", "Monthly", "Start when SQL Server Agent service starts", "Start when the computer becomes idle"}
    End Function

    ''' <summary>
    ''' Maps a display string back to its enum member by exact match against the same six strings
    ''' GetList returns. Anything else, including an empty string or Nothing (which Select Case
    ''' compares as empty), throws ArgumentOutOfRangeException naming the description parameter, so
    ''' callers should pass only values taken from the list.
    ''' </summary>
    Public Shared Function SCHEDULEFREQUENCYTYPEVALUES_GetId(ByVal description As String) As BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES
        Select Case description
            Case "One time"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES.One_Time
            Case "Daily"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES.Daily
            Case "Weekly"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES.Weekly
            Case "Monthly"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES.Monthly
            Case "Start when SQL Server Agent service starts"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES.Start_When_SQL_Server_Agent_Service_Starts
            Case "Start when the computer becomes idle"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES.Start_When_The_Computer_Becomes_Idle
            Case Else
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    ''' <summary>
    ''' This is the reverse of GetId: One_Time yields "One time", and GetId("One time") yields
    ''' One_Time again. An enum value outside the six named members, such as an integer cast to this
    ''' type, falls to Case Else and returns String.Empty instead of throwing, and passing that
    ''' empty result to GetId would then throw.
    ''' </summary>
    Public Shared Function SCHEDULEFREQUENCYTYPEVALUES_GetDescription(ByVal id As BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES) As String
        Select Case id
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES.One_Time
                Return "One time"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES.Daily
                Return "Daily"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES.Weekly
                Return "Weekly"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES.Monthly
                Return "Monthly"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES.Start_When_SQL_Server_Agent_Service_Starts
                Return "Start when SQL Server Agent service starts"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES.Start_When_The_Computer_Becomes_Idle
                Return "Start when the computer becomes idle"
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Returns a new five-element array on each call, and these strings are the only ones the GetId
    ''' below accepts.
    ''' </summary>
    Public Shared Function SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES_GetList() As String()
        Return New String() {"First", "Second", "Third", "Fourth", "Last"}
    End Function

    ''' <summary>
    ''' The same exact-match rule holds here: "Last" returns the Last member, while a string such as
    ''' "Fifth" that is not among the five throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Function SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES_GetId(ByVal description As String) As BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES
        Select Case description
            Case "First"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.First
            Case "Second"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Second
            Case "Third"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Third
            Case "Fourth"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Fourth
            Case "Last"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Last
            Case Else
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    ''' <summary>
    ''' Enum values without a name here return String.Empty rather than throwing, like the other
    ''' GetDescription functions in this class.
    ''' </summary>
    Public Shared Function SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES_GetDescription(ByVal id As BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES) As String
        Select Case id
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.First
                Return "First"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Second
                Return "Second"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Third
                Return "Third"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Fourth
                Return "Fourth"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES.Last
                Return "Last"
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Holds ten entries: the seven day names from Sunday to Saturday, then the three broader
    ''' choices Day, Weekday and Weekend day, so "Weekend day" sits at index 9 of the returned
    ''' array.
    ''' </summary>
    Public Shared Function SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES_GetList() As String()
        Return New String() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Day", "Weekday", "Weekend day"}
    End Function

    ''' <summary>
    ''' The only entry with a space is "Weekend day", which maps to Weekend_Day. The description
    ''' must carry that space, since "Weekend_Day" or "Weekendday" fall to Case Else and throw.
    ''' </summary>
    Public Shared Function SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES_GetId(ByVal description As String) As BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES
        Select Case description
            Case "Sunday"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Sunday
            Case "Monday"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Monday
            Case "Tuesday"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Tuesday
            Case "Wednesday"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Wednesday
            Case "Thursday"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Thursday
            Case "Friday"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Friday
            Case "Saturday"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Saturday
            Case "Day"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Day
            Case "Weekday"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Weekday
            Case "Weekend day"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Weekend_Day
            Case Else
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    ''' <summary>
    ''' Each of the ten named members returns the string its GetId accepts, so the pair round-trips:
    ''' Weekend_Day gives "Weekend day" back. Any other value returns String.Empty.
    ''' </summary>
    Public Shared Function SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES_GetDescription(ByVal id As BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES) As String
        Select Case id
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Sunday
                Return "Sunday"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Monday
                Return "Monday"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Tuesday
                Return "Tuesday"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Wednesday
                Return "Wednesday"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Thursday
                Return "Thursday"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Friday
                Return "Friday"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Saturday
                Return "Saturday"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Day
                Return "Day"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Weekday
                Return "Weekday"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES.Weekend_Day
                Return "Weekend day"
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Returns only two units, Minutes then Hours, in a new array on each call.
    ''' </summary>
    Public Shared Function SCHEDULEFREQUENCYSUBDAYTYPEVALUES_GetList() As String()
        Return New String() {"Minutes", "Hours"}
    End Function

    ''' <summary>
    ''' Matches exactly on "Minutes" or "Hours". Singular forms such as "Minute", and any other
    ''' input, throw ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Function SCHEDULEFREQUENCYSUBDAYTYPEVALUES_GetId(ByVal description As String) As BusinessProcessJobEditFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES
        Select Case description
            Case "Minutes"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES.Minutes
            Case "Hours"
                Return BusinessProcessJobEditFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES.Hours
            Case Else
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    ''' <summary>
    ''' Returns the plural unit name for the two named members and String.Empty for any other value.
    ''' </summary>
    Public Shared Function SCHEDULEFREQUENCYSUBDAYTYPEVALUES_GetDescription(ByVal id As BusinessProcessJobEditFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES) As String
        Select Case id
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES.Minutes
                Return "Minutes"
            Case BusinessProcessJobEditFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES.Hours
                Return "Hours"
            Case Else
                Return String.Empty
        End Select
    End Function

End Class
End Namespace
