' Converts between display strings and enum values for four choice fields of
' ConstituentBatchRowAddForm2Data: constituent type, gender, educational-history status and spouse
' gender. Each field has three functions. GetList gives its strings in display order, GetId turns
' a string into the enum, and GetDescription turns the enum back. For listed values, GetId and
' GetDescription undo each other. On values outside the list they differ: GetId throws, while
' GetDescription returns String.Empty.
Option Explicit On
Option Strict On

Namespace AddForms.ConstituentBatchRow

   Public NotInheritable Class ConstituentBatchRowAddForm2Codes
      ''' <summary>
      ''' The private constructor keeps this a holder of Shared functions only.
      ''' </summary>
      Private Sub New()
      End Sub
      ''' <summary>
      ''' A new array is built on each call, so a caller that changes the returned array does not
      ''' alter later results. The order is Individual, Organization, Household, Constituent group.
      ''' </summary>
      Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
         Return New String() { _
            "Individual", _
            "Organization", _
            "Household", _
            "Constituent group"}
      End Function
      ''' <summary>
      ''' Each description must exactly match an entry from ISORGANIZATIONVALUES_GetList. For
      ''' example, "Constituent group" maps to Constituent_Group, but a string not in the list goes
      ''' to Case Else.
      ''' </summary>
      Public Shared Function ISORGANIZATIONVALUES_GetId(ByVal [description] As String) As ConstituentBatchRowAddForm2Data.ISORGANIZATIONVALUES
         Select Case [description]
            Case "Individual"
               Return ConstituentBatchRowAddForm2Data.ISORGANIZATIONVALUES.Individual
            Case "Organization"
               Return ConstituentBatchRowAddForm2Data.ISORGANIZATIONVALUES.Organization
            Case "Household"
               Return ConstituentBatchRowAddForm2Data.ISORGANIZATIONVALUES.Household
            Case "Constituent group"
               Return ConstituentBatchRowAddForm2Data.ISORGANIZATIONVALUES.Constituent_Group
            ' Null and unlisted strings throw here instead of falling back to a default member, so
            ' bad input cannot quietly become a valid type.
            Case Else
               Throw New ArgumentOutOfRangeException("description")
         End Select
      End Function
      ''' <summary>
      ''' This is the reverse of ISORGANIZATIONVALUES_GetId. For example, Constituent_Group gives
      ''' "Constituent group", which GetId maps back to the same member.
      ''' </summary>
      Public Shared Function ISORGANIZATIONVALUES_GetDescription(ByVal id As ConstituentBatchRowAddForm2Data.ISORGANIZATIONVALUES) As String
         Select Case id
            Case ConstituentBatchRowAddForm2Data.ISORGANIZATIONVALUES.Individual
               Return "Individual"
            Case ConstituentBatchRowAddForm2Data.ISORGANIZATIONVALUES.Organization
               Return "Organization"
            Case ConstituentBatchRowAddForm2Data.ISORGANIZATIONVALUES.Household
               Return "Household"
            Case ConstituentBatchRowAddForm2Data.ISORGANIZATIONVALUES.Constituent_Group
               Return "Constituent group"
            ' Values outside the four named members, such as an integer cast to the enum, give
            ' String.Empty here. Passing that result to GetId then throws.
            Case Else
               Return String.Empty
         End Select
      End Function

      ''' <summary>
      ''' Any string added here needs a matching Case in both GENDERCODEVALUES_GetId and
      ''' GENDERCODEVALUES_GetDescription, or it will throw or show as empty.
      ''' </summary>
      Public Shared Function GENDERCODEVALUES_GetList() As String()
         Return New String() { _
            "Unknown", _
            "Male", _
            "Female"}
      End Function
      ''' <summary>
      ''' For example, "Male" returns GENDERCODEVALUES.Male, while "M" or null throws
      ''' ArgumentOutOfRangeException.
      ''' </summary>
      Public Shared Function GENDERCODEVALUES_GetId(ByVal [description] As String) As ConstituentBatchRowAddForm2Data.GENDERCODEVALUES
         Select Case [description]
            Case "Unknown"
               Return ConstituentBatchRowAddForm2Data.GENDERCODEVALUES.Unknown
            Case "Male"
               Return ConstituentBatchRowAddForm2Data.GENDERCODEVALUES.Male
            Case "Female"
               Return ConstituentBatchRowAddForm2Data.GENDERCODEVALUES.Female
            Case Else
               Throw New ArgumentOutOfRangeException("description")
         End Select
      End Function
      ''' <summary>
      ''' Any value outside Unknown, Male and Female gives String.Empty instead of an exception.
      ''' </summary>
      Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowAddForm2Data.GENDERCODEVALUES) As String
         Select Case id
            Case ConstituentBatchRowAddForm2Data.GENDERCODEVALUES.Unknown
               Return "Unknown"
            Case ConstituentBatchRowAddForm2Data.GENDERCODEVALUES.Male
               Return "Male"
            Case ConstituentBatchRowAddForm2Data.GENDERCODEVALUES.Female
               Return "Female"
            Case Else
               Return String.Empty
         End Select
      End Function

      ''' <summary>
      ''' "Currently Attending" contains a space, while its enum member is Currently_Attending, so
      ''' the conversion must go through these functions rather than through enum parsing.
      ''' </summary>
      Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
         Return New String() { _
            "Unknown", _
            "Currently Attending", _
            "Incomplete", _
            "Graduated"}
      End Function
      ''' <summary>
      ''' Only the four strings from the list above are accepted, and anything else throws.
      ''' </summary>
      Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(ByVal [description] As String) As ConstituentBatchRowAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
         Select Case [description]
            Case "Unknown"
               Return ConstituentBatchRowAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
            Case "Currently Attending"
               Return ConstituentBatchRowAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
            Case "Incomplete"
               Return ConstituentBatchRowAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
            Case "Graduated"
               Return ConstituentBatchRowAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
            Case Else
               Throw New ArgumentOutOfRangeException("description")
         End Select
      End Function
      ''' <summary>
      ''' Each listed member returns the same string that the GetId function maps back to it.
      ''' </summary>
      Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
         Select Case id
            Case ConstituentBatchRowAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
               Return "Unknown"
            Case ConstituentBatchRowAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
               Return "Currently Attending"
            Case ConstituentBatchRowAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
               Return "Incomplete"
            Case ConstituentBatchRowAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
               Return "Graduated"
            Case Else
               Return String.Empty
         End Select
      End Function

      ''' <summary>
      ''' The strings are the same as for GENDERCODEVALUES, but SPOUSE_GENDERCODEVALUES is a
      ''' separate enum type. A value moves between the two only through its description.
      ''' </summary>
      Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
         Return New String() { _
            "Unknown", _
            "Male", _
            "Female"}
      End Function
      ''' <summary>
      ''' This matches the same three strings as GENDERCODEVALUES_GetId but returns the spouse enum
      ''' type, and it throws on anything else.
      ''' </summary>
      Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal [description] As String) As ConstituentBatchRowAddForm2Data.SPOUSE_GENDERCODEVALUES
         Select Case [description]
            Case "Unknown"
               Return ConstituentBatchRowAddForm2Data.SPOUSE_GENDERCODEVALUES.Unknown
            Case "Male"
               Return ConstituentBatchRowAddForm2Data.SPOUSE_GENDERCODEVALUES.Male
            Case "Female"
               Return ConstituentBatchRowAddForm2Data.SPOUSE_GENDERCODEVALUES.Female
            Case Else
               Throw New ArgumentOutOfRangeException("description")
         End Select
      End Function
      ''' <summary>
      ''' Unlisted values give String.Empty here, as in the other GetDescription functions.
      ''' </summary>
      Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowAddForm2Data.SPOUSE_GENDERCODEVALUES) As String
         Select Case id
            Case ConstituentBatchRowAddForm2Data.SPOUSE_GENDERCODEVALUES.Unknown
               Return "Unknown"
            Case ConstituentBatchRowAddForm2Data.SPOUSE_GENDERCODEVALUES.Male
               Return "Male"
            Case ConstituentBatchRowAddForm2Data.SPOUSE_GENDERCODEVALUES.Female
               Return "Female"
            Case Else
               Return String.Empty
         End Select
      End Function

   End Class

End Namespace
