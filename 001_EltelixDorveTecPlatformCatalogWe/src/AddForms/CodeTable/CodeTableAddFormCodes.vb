' Converts between SORTTYPEIDVALUES and its display text. GetList gives the text in enum order,
' GetId turns text into a value, and GetDescription turns a value into text.
Option Strict Off
Option Explicit On
Option Compare Binary

Imports System

Namespace AddForms.CodeTable
Public NotInheritable Class CodeTableAddFormCodes

  Private Sub New()
  End Sub

  Public Shared Function SORTTYPEIDVALUES_GetList() As String()
    ' ret(1) creates two slots, at index 0 and 1. Each index matches the enum value of its text.
    Dim ret(1) As String
    ret(0) = "Alpha"
    ret(1) = "User defined"
    Return ret
  End Function

  ''' <summary>
  ''' Matching uses Option Compare Binary, so it is case-sensitive. "alpha" throws
  ''' ArgumentOutOfRangeException.
  ''' </summary>
  Public Shared Function SORTTYPEIDVALUES_GetId(ByVal description As String) As CodeTableAddFormData.SORTTYPEIDVALUES
    Select Case description
      Case "Alpha"
        Return CodeTableAddFormData.SORTTYPEIDVALUES.Alpha
      Case "User defined"
        Return CodeTableAddFormData.SORTTYPEIDVALUES.User_Defined
      Case Else
        Throw New ArgumentOutOfRangeException("description")
    End Select
  End Function

  ''' <summary>
  ''' Values without a name, such as 7, return String.Empty.
  ''' </summary>
  Public Shared Function SORTTYPEIDVALUES_GetDescription(ByVal id As CodeTableAddFormData.SORTTYPEIDVALUES) As String
    Select Case id
      Case CodeTableAddFormData.SORTTYPEIDVALUES.Alpha
        Return "Alpha"
      Case CodeTableAddFormData.SORTTYPEIDVALUES.User_Defined
        Return "User defined"
      Case Else
        Return String.Empty
    End Select
  End Function

End Class
End Namespace
