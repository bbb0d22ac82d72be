Option Strict On
Option Explicit On
Option Infer Off


Namespace AddForms.Interaction
'This class contains the static helper methods from the codes found in the InteractionAddFormCodes.
'Loading the codes and codevalues have been removed as they are fixed values within the application.
'In addition, this code will not create another static code value list table in the database.
Public NotInheritable Class InteractionAddFormCodes 

  Private Sub New()
  End Sub

''' <summary>
''' Descriptions are listed in enum order, so the index is the value minus one. For example, index 1
''' is Completed (2).
''' </summary>
Public Shared Function STATUSCODEVALUES_GetList() As String()
  Dim s(1) As String
  s(0) = "Pending"
  s(1) = "Completed"
  Return s
End Function

Public Shared Function STATUSCODEVALUES_GetId(ByVal description As String) As InteractionAddFormData.STATUSCODEVALUES
  ' The match is exact and case-sensitive. "pending" or Nothing throws
  ' ArgumentOutOfRangeException.
  Select Case description 
    Case "Pending"  
      Return InteractionAddFormData.STATUSCODEVALUES.Pending 
    Case "Completed"  
      Return InteractionAddFormData.STATUSCODEVALUES.Completed 
    Case Else 
      Throw New ArgumentOutOfRangeException("description") 
  End Select
End Function


Public Shared Function STATUSCODEVALUES_GetDescription(ByVal id As InteractionAddFormData.STATUSCODEVALUES) As String 
  ' Any value outside the enum, such as 0, returns String.Empty instead of throwing.
  Select Case CType(id, System.Int32) 
    Case CType(InteractionAddFormData.STATUSCODEVALUES.Pending, System.Int32) 
      Return "Pending" 
    Case CType(InteractionAddFormData.STATUSCODEVALUES.Completed, System.Int32) 
      Return "Completed" 
    Case Else 
      Return String.Empty 
   End Select
End Function

End Class
End Namespace
