' Translates the code fields of KpiInstanceAddFormData between enum values and display strings for
' four code tables. Each table has three shared functions. GetList returns the strings in display
' order, GetId maps a string back to its enum member, and GetDescription does the reverse. GetId
' throws ArgumentOutOfRangeException on an unknown string, while GetDescription returns an empty
' string for an enum value it does not name.
Option Explicit On
Option Strict On

Namespace AddForms.KPIInstance
	''' <summary/>
	Public NotInheritable Class KpiInstanceAddFormCodes
		''' <summary>
		''' Private so no instance can be made; the class only groups shared lookups.
		''' </summary>
		Private Sub New()
			MyBase.New()
		End Sub

		''' <summary/>
		Public Shared Function GOALAIMTYPECODEVALUES_GetList() As String()
			Dim values As String()
			' New String(1) {} sets the upper bound, not the length, so the array holds two
			' entries at indexes 0 and 1.
			values = New String(1) {}
			values(0) = "High values are good"
			values(1) = "Low values are good"
			Return values
		End Function

		''' <summary/>
		Public Shared Function GOALAIMTYPECODEVALUES_GetId(ByVal description As String) As KpiInstanceAddFormData.GOALAIMTYPECODEVALUES
			' Matches the whole string exactly, so "high values are good" or a trailing space
			' throws. These strings must stay identical to those in GOALAIMTYPECODEVALUES_GetList,
			' or a listed choice could not be mapped back.
			Select Case description
				Case "High values are good"
					Return KpiInstanceAddFormData.GOALAIMTYPECODEVALUES.High_Values_Are_Good
				Case "Low values are good"
					Return KpiInstanceAddFormData.GOALAIMTYPECODEVALUES.Low_Values_Are_Good
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		''' <summary/>
		Public Shared Function GOALAIMTYPECODEVALUES_GetDescription(ByVal id As KpiInstanceAddFormData.GOALAIMTYPECODEVALUES) As String
			Select Case id
				Case KpiInstanceAddFormData.GOALAIMTYPECODEVALUES.High_Values_Are_Good
					Return "High values are good"
				Case KpiInstanceAddFormData.GOALAIMTYPECODEVALUES.Low_Values_Are_Good
					Return "Low values are good"
				' An enum value with no name here, such as one cast from an out-of-range number,
				' yields String.Empty instead of the exception that GetId throws.
				Case Else
					Return String.Empty
			End Select

		End Function

		''' <summary/>
		Public Shared Function HISTORYTYPECODEVALUES_GetList() As String()
			Dim values As String()
			values = New String(1) {}
			values(0) = "Archive all values"
			values(1) = "Archive only the last"
			Return values
		End Function

		''' <summary/>
		Public Shared Function HISTORYTYPECODEVALUES_GetId(ByVal description As String) As KpiInstanceAddFormData.HISTORYTYPECODEVALUES
			' Any text not in HISTORYTYPECODEVALUES_GetList, including Nothing, falls to Case Else
			' and throws.
			Select Case description
				Case "Archive all values"
					Return KpiInstanceAddFormData.HISTORYTYPECODEVALUES.Archive_All_Values
				Case "Archive only the last"
					Return KpiInstanceAddFormData.HISTORYTYPECODEVALUES.Archive_Only_The_Last
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		''' <summary/>
		Public Shared Function HISTORYTYPECODEVALUES_GetDescription(ByVal id As KpiInstanceAddFormData.HISTORYTYPECODEVALUES) As String
			Select Case id
				Case KpiInstanceAddFormData.HISTORYTYPECODEVALUES.Archive_All_Values
					Return "Archive all values"
				Case KpiInstanceAddFormData.HISTORYTYPECODEVALUES.Archive_Only_The_Last
					Return "Archive only the last"
				Case Else
					Return String.Empty
			End Select

		End Function

		''' <summary/>
		Public Shared Function GOALTYPEVALUES_GetList() As String()
			Dim values As String()
			' Upper bound 2 gives three entries, matching the three Case branches in
			' GOALTYPEVALUES_GetId and GOALTYPEVALUES_GetDescription.
			values = New String(2) {}
			values(0) = "Money"
			values(1) = "Number"
			values(2) = "Percent"
			Return values
		End Function

		''' <summary/>
		Public Shared Function GOALTYPEVALUES_GetId(ByVal description As String) As KpiInstanceAddFormData.GOALTYPEVALUES
			Select Case description
				Case "Money"
					Return KpiInstanceAddFormData.GOALTYPEVALUES.Money
				Case "Number"
					Return KpiInstanceAddFormData.GOALTYPEVALUES.Number
				Case "Percent"
					Return KpiInstanceAddFormData.GOALTYPEVALUES.Percent
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		''' <summary/>
		Public Shared Function GOALTYPEVALUES_GetDescription(ByVal id As KpiInstanceAddFormData.GOALTYPEVALUES) As String
			Select Case id
				Case KpiInstanceAddFormData.GOALTYPEVALUES.Money
					Return "Money"
				Case KpiInstanceAddFormData.GOALTYPEVALUES.Number
					Return "Number"
				Case KpiInstanceAddFormData.GOALTYPEVALUES.Percent
					Return "Percent"
				Case Else
					Return String.Empty
			End Select

		End Function

		''' <summary/>
		Public Shared Function GOALRETRIEVALTYPEVALUES_GetList() As String()
			Dim values As String()
			values = New String(1) {}
			' UserInput is written without a space, unlike the other descriptions, and
			' GOALRETRIEVALTYPEVALUES_GetId expects it in exactly this form.
			values(0) = "Dynamic"
			values(1) = "UserInput"
			Return values
		End Function

		''' <summary/>
		Public Shared Function GOALRETRIEVALTYPEVALUES_GetId(ByVal description As String) As KpiInstanceAddFormData.GOALRETRIEVALTYPEVALUES
			Select Case description
				Case "Dynamic"
					Return KpiInstanceAddFormData.GOALRETRIEVALTYPEVALUES.Dynamic
				Case "UserInput"
					Return KpiInstanceAddFormData.GOALRETRIEVALTYPEVALUES.UserInput
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		''' <summary/>
		Public Shared Function GOALRETRIEVALTYPEVALUES_GetDescription(ByVal id As KpiInstanceAddFormData.GOALRETRIEVALTYPEVALUES) As String
			Select Case id
				Case KpiInstanceAddFormData.GOALRETRIEVALTYPEVALUES.Dynamic
					Return "Dynamic"
				Case KpiInstanceAddFormData.GOALRETRIEVALTYPEVALUES.UserInput
					Return "UserInput"
				Case Else
					Return String.Empty
			End Select

		End Function

	End Class
End Namespace
