' Converts the row's status between enum values and display text. The list, the text-to-value
' mapping and the value-to-text mapping all use the same four strings, so a new status must be
' added in all three places.
Namespace EditForms.BatchInteraction
	Public NotInheritable Class InteractionBatchRowEditFormCodes
		
		Private Sub New()
		End Sub
		
		Public Shared Function STATUSCODEVALUES_GetList() As String()
			Return New String() {"Pending", "Completed", "Canceled", "Declined"}
		End Function
		
		Public Shared Function STATUSCODEVALUES_GetId(ByVal description As String) As InteractionBatchRowEditFormData.STATUSCODEVALUES
			Select Case description
				Case "Pending"
					Return InteractionBatchRowEditFormData.STATUSCODEVALUES.Pending
				Case "Completed"
					Return InteractionBatchRowEditFormData.STATUSCODEVALUES.Completed
				Case "Canceled"
					Return InteractionBatchRowEditFormData.STATUSCODEVALUES.Canceled
				Case "Declined"
					Return InteractionBatchRowEditFormData.STATUSCODEVALUES.Declined
				Case Else
					' Any other description, including an empty string, throws instead of mapping
					' to a default.
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		Public Shared Function STATUSCODEVALUES_GetDescription(ByVal id As InteractionBatchRowEditFormData.STATUSCODEVALUES) As String
			Select Case id
				Case InteractionBatchRowEditFormData.STATUSCODEVALUES.Pending
					Return "Pending"
				Case InteractionBatchRowEditFormData.STATUSCODEVALUES.Completed
					Return "Completed"
				Case InteractionBatchRowEditFormData.STATUSCODEVALUES.Canceled
					Return "Canceled"
				Case InteractionBatchRowEditFormData.STATUSCODEVALUES.Declined
					Return "Declined"
				' Any value outside the four members, such as the default 0 or an unassigned 3,
				' returns an empty string instead of throwing.
				Case Else
					Return String.Empty
			End Select
		End Function
		
	End Class
End Namespace
