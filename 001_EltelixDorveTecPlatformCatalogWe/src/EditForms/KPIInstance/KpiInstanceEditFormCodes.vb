' Converts each of the four code-value enumerations of KpiInstanceEditFormData (goal aim type,
' history type, goal type and goal retrieval type) to its display strings and back. Each
' enumeration has three functions: GetList returns the descriptions in a new array, GetId turns a
' description into its enum member, and GetDescription does the reverse. The literal strings in
' these three functions must stay identical. GetId compares its input against these same literals
' and throws ArgumentOutOfRangeException on any other value. GetDescription instead returns an
' empty string for an unlisted value.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Namespace EditForms.KPIInstance
    
    Public NotInheritable Class KpiInstanceEditFormCodes
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared Function [GOALAIMTYPECODEVALUES_GetList]() As String()
            ' New String(1) sets an upper bound of 1, so the array has two slots, one per
            ' description.
            Dim list = New String(1) {}
            list(0) = "High values are good"
            list(1) = "Low values are good"
            Return list
        End Function
        
        ''' <summary>
        ''' Any string that is not one of the two list entries throws ArgumentOutOfRangeException
        ''' naming the parameter. This includes Nothing and a differently spelled text.
        ''' </summary>
        Public Shared Function [GOALAIMTYPECODEVALUES_GetId](ByVal description As String) As KpiInstanceEditFormData.[GOALAIMTYPECODEVALUES]
            Select Case description
                Case "High values are good"
                    Return KpiInstanceEditFormData.[GOALAIMTYPECODEVALUES].[High_Values_Are_Good]
                Case "Low values are good"
                    Return KpiInstanceEditFormData.[GOALAIMTYPECODEVALUES].[Low_Values_Are_Good]
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function
        
        ''' <summary>
        ''' An enum value outside the two named members, such as one cast from an arbitrary integer,
        ''' yields String.Empty rather than an exception.
        ''' </summary>
        Public Shared Function [GOALAIMTYPECODEVALUES_GetDescription](ByVal id As KpiInstanceEditFormData.[GOALAIMTYPECODEVALUES]) As String
            Select Case id
                Case KpiInstanceEditFormData.[GOALAIMTYPECODEVALUES].[High_Values_Are_Good]
                    Return "High values are good"
                Case KpiInstanceEditFormData.[GOALAIMTYPECODEVALUES].[Low_Values_Are_Good]
                    Return "Low values are good"
                Case Else
                    Return String.Empty
            End Select
        End Function
        
        ''' <summary>
        ''' This order is the order callers receive. Adding an option means adding it here and to
        ''' both Select Case blocks below.
        ''' </summary>
        Public Shared Function [HISTORYTYPECODEVALUES_GetList]() As String()
            Dim list = New String(1) {}
            list(0) = "Archive all values"
            list(1) = "Archive only the last"
            Return list
        End Function
        
        ''' <summary>
        ''' For example, "Archive only the last" returns Archive_Only_The_Last. Passing the member
        ''' name text "Archive_Only_The_Last" throws, because only the descriptions are matched.
        ''' </summary>
        Public Shared Function [HISTORYTYPECODEVALUES_GetId](ByVal description As String) As KpiInstanceEditFormData.[HISTORYTYPECODEVALUES]
            Select Case description
                Case "Archive all values"
                    Return KpiInstanceEditFormData.[HISTORYTYPECODEVALUES].[Archive_All_Values]
                Case "Archive only the last"
                    Return KpiInstanceEditFormData.[HISTORYTYPECODEVALUES].[Archive_Only_The_Last]
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function
        
        ''' <summary>
        ''' Returns the same text that GetList holds for each member, so a round trip through GetId
        ''' and back gives the original string.
        ''' </summary>
        Public Shared Function [HISTORYTYPECODEVALUES_GetDescription](ByVal id As KpiInstanceEditFormData.[HISTORYTYPECODEVALUES]) As String
            Select Case id
                Case KpiInstanceEditFormData.[HISTORYTYPECODEVALUES].[Archive_All_Values]
                    Return "Archive all values"
                Case KpiInstanceEditFormData.[HISTORYTYPECODEVALUES].[Archive_Only_The_Last]
                    Return "Archive only the last"
                Case Else
                    Return String.Empty
            End Select
        End Function
        
        Public Shared Function [GOALTYPEVALUES_GetList]() As String()
            ' An upper bound of 2 gives three entries, one for each GOALTYPEVALUES member handled
            ' below.
            Dim list = New String(2) {}
            list(0) = "Money"
            list(1) = "Number"
            list(2) = "Percent"
            Return list
        End Function
        
        ''' <summary>
        ''' Descriptions are matched as whole literals, so "money" or "Money " falls through to the
        ''' exception unless the string comparison mode makes them equal.
        ''' </summary>
        Public Shared Function [GOALTYPEVALUES_GetId](ByVal description As String) As KpiInstanceEditFormData.[GOALTYPEVALUES]
            Select Case description
                Case "Money"
                    Return KpiInstanceEditFormData.[GOALTYPEVALUES].[Money]
                Case "Number"
                    Return KpiInstanceEditFormData.[GOALTYPEVALUES].[Number]
                Case "Percent"
                    Return KpiInstanceEditFormData.[GOALTYPEVALUES].[Percent]
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function
        
        Public Shared Function [GOALTYPEVALUES_GetDescription](ByVal id As KpiInstanceEditFormData.[GOALTYPEVALUES]) As String
            Select Case id
                Case KpiInstanceEditFormData.[GOALTYPEVALUES].[Money]
                    Return "Money"
                Case KpiInstanceEditFormData.[GOALTYPEVALUES].[Number]
                    Return "Number"
                Case KpiInstanceEditFormData.[GOALTYPEVALUES].[Percent]
                    Return "Percent"
                Case Else
                    Return String.Empty
            End Select
        End Function
        
        ''' <summary>
        ''' Unlike the other lists, these descriptions equal the enum member names. GetId still
        ''' matches only these literal strings.
        ''' </summary>
        Public Shared Function [GOALRETRIEVALTYPEVALUES_GetList]() As String()
            Dim list = New String(1) {}
            list(0) = "Dynamic"
            list(1) = "UserInput"
            Return list
        End Function
        
        Public Shared Function [GOALRETRIEVALTYPEVALUES_GetId](ByVal description As String) As KpiInstanceEditFormData.[GOALRETRIEVALTYPEVALUES]
            Select Case description
                Case "Dynamic"
                    Return KpiInstanceEditFormData.[GOALRETRIEVALTYPEVALUES].[Dynamic]
                Case "UserInput"
                    Return KpiInstanceEditFormData.[GOALRETRIEVALTYPEVALUES].[UserInput]
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function
        
        ''' <summary>
        ''' Uses the same fallback as the other GetDescription functions: an unknown value maps to
        ''' String.Empty, which GetId would then reject.
        ''' </summary>
        Public Shared Function [GOALRETRIEVALTYPEVALUES_GetDescription](ByVal id As KpiInstanceEditFormData.[GOALRETRIEVALTYPEVALUES]) As String
            Select Case id
                Case KpiInstanceEditFormData.[GOALRETRIEVALTYPEVALUES].[Dynamic]
                    Return "Dynamic"
                Case KpiInstanceEditFormData.[GOALRETRIEVALTYPEVALUES].[UserInput]
                    Return "UserInput"
                Case Else
                    Return String.Empty
            End Select
        End Function
    End Class
End Namespace
