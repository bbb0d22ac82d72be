' Translates the date value group unit code table between display names and
' SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES members, in both directions, and lists all
' names. The three functions carry the same five names, so adding a member means updating each of
' them.
Imports System

Namespace EditForms.SmartField
	
	Public NotInheritable Class SmartFieldEditFormCodes
		
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Returns an array of names (as strings) for the DATEVALUEGROUPUNITCODEVALUES code table.</summary>
		Public Shared Function DATEVALUEGROUPUNITCODEVALUES_GetList() As String()
			' An upper bound of 4 gives five slots. The returned order runs from Years first to
			' Days last.
			Dim names(4) As String
			names(0) = "Years"
			names(1) = "Quarters"
			names(2) = "Months"
			names(3) = "Weeks"
			names(4) = "Days"
			Return names
		End Function
		
		''' <summary>
		''' Returns a DATEVALUEGROUPUNITCODEVALUES value for the requested description from the DATEVALUEGROUPUNITCODEVALUES code table.</summary>
		Public Shared Function DATEVALUEGROUPUNITCODEVALUES_GetId(ByVal description As String) As SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES
			' Matches the name strings as written, and anything else throws
			' ArgumentOutOfRangeException, Nothing included. For example, "Weeks" returns Weeks,
			' and GetDescription turns that back into "Weeks".
			Select Case description
				Case "Years"
					Return SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES.Years
				Case "Quarters"
					Return SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES.Quarters
				Case "Months"
					Return SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES.Months
				Case "Weeks"
					Return SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES.Weeks
				Case "Days"
					Return SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES.Days
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		''' <summary>
		''' Returns the name of a DATEVALUEGROUPUNITCODEVALUES for the requested DATEVALUEGROUPUNITCODEVALUES value.</summary>
		Public Shared Function DATEVALUEGROUPUNITCODEVALUES_GetDescription(ByVal id As SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES) As String
			Select Case id
				Case SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES.Years
					Return "Years"
				Case SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES.Quarters
					Return "Quarters"
				Case SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES.Months
					Return "Months"
				Case SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES.Weeks
					Return "Weeks"
				Case SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES.Days
					Return "Days"
				' An unknown value gives String.Empty instead of throwing. GetId would reject that
				' empty string, so only the five listed members round-trip.
				Case Else
					Return String.Empty
			End Select
		End Function
		
	End Class
End Namespace
