' Translates between the display strings shown to users and the enum values of
' ConstituentUpdateBatchTemplateAddFormData for three coded fields: constituent type, gender and
' spouse gender. Each field has a trio of shared functions. GetList supplies the strings in a
' fixed order, GetId turns a chosen string into its enum value, and GetDescription turns an enum
' value back into its string. The three must agree, so a string added to one list also needs a
' case in both matching Select blocks. No state is held, and each call works only from its
' argument.
Option Explicit On
Option Strict On

Namespace AddForms.Constituent
   Public NotInheritable Class ConstituentUpdateBatchTemplateAddFormCodes

      ''' <summary>
      ''' The private constructor keeps the class from being instantiated, since every member is
      ''' Shared.
      ''' </summary>
      Private Sub New()
      End Sub

      Public Shared Function CONSTITUENTTYPECODEVALUES_GetList() As String()
         ' The bound of 3 gives four slots, indexes 0 to 3. A new array is built on each call, so
         ' a caller that changes the returned array does not affect later calls.
         Dim strReturn(3) As String
         strReturn(0) = "Individual"
         strReturn(1) = "Organization"
         strReturn(2) = "Household"
         strReturn(3) = "Constituent group"

         Return strReturn
      End Function

      Public Shared Function CONSTITUENTTYPECODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchTemplateAddFormData.CONSTITUENTTYPECODEVALUES
         ' Matches the whole string against the same texts GetList returns. Any other text,
         ' including Nothing, falls to Case Else and throws, so pass only values taken from the
         ' list.
         Select Case description
            Case "Individual"
               Return ConstituentUpdateBatchTemplateAddFormData.CONSTITUENTTYPECODEVALUES.Individual
            Case "Organization"
               Return ConstituentUpdateBatchTemplateAddFormData.CONSTITUENTTYPECODEVALUES.Organization
            Case "Household"
               Return ConstituentUpdateBatchTemplateAddFormData.CONSTITUENTTYPECODEVALUES.Household
            Case "Constituent group"
               ' The text "Constituent group" maps to Constituent_Group, so the enum's ToString or
               ' Parse cannot replace these conversions.
               Return ConstituentUpdateBatchTemplateAddFormData.CONSTITUENTTYPECODEVALUES.Constituent_Group
            Case Else
               Throw New ArgumentOutOfRangeException("description")
         End Select
      End Function

      Public Shared Function CONSTITUENTTYPECODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchTemplateAddFormData.CONSTITUENTTYPECODEVALUES) As String
         ' An enum variable can hold an integer that has no named member. Such a value returns
         ' String.Empty rather than throwing, unlike GetId.
         Select Case id
            Case ConstituentUpdateBatchTemplateAddFormData.CONSTITUENTTYPECODEVALUES.Individual
               Return "Individual"
            Case ConstituentUpdateBatchTemplateAddFormData.CONSTITUENTTYPECODEVALUES.Organization
               Return "Organization"
            Case ConstituentUpdateBatchTemplateAddFormData.CONSTITUENTTYPECODEVALUES.Household
               Return "Household"
            Case ConstituentUpdateBatchTemplateAddFormData.CONSTITUENTTYPECODEVALUES.Constituent_Group
               Return "Constituent group"
            Case Else
               Return String.Empty
         End Select
      End Function

      Public Shared Function GENDERCODEVALUES_GetList() As String()
         ' The bound of 2 gives three slots, and Unknown, Male, Female is the order callers
         ' receive.
         Dim strReturn(2) As String
         strReturn(0) = "Unknown"
         strReturn(1) = "Male"
         strReturn(2) = "Female"

         Return strReturn
      End Function

      Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchTemplateAddFormData.GENDERCODEVALUES
         Select Case description
            Case "Unknown"
               Return ConstituentUpdateBatchTemplateAddFormData.GENDERCODEVALUES.Unknown
            Case "Male"
               Return ConstituentUpdateBatchTemplateAddFormData.GENDERCODEVALUES.Male
            Case "Female"
               Return ConstituentUpdateBatchTemplateAddFormData.GENDERCODEVALUES.Female
            Case Else
               Throw New ArgumentOutOfRangeException("description")
         End Select
      End Function

      Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchTemplateAddFormData.GENDERCODEVALUES) As String
         Select Case id
            Case ConstituentUpdateBatchTemplateAddFormData.GENDERCODEVALUES.Unknown
               Return "Unknown"
            Case ConstituentUpdateBatchTemplateAddFormData.GENDERCODEVALUES.Male
               Return "Male"
            Case ConstituentUpdateBatchTemplateAddFormData.GENDERCODEVALUES.Female
               Return "Female"
            Case Else
               Return String.Empty
         End Select
      End Function

      ''' <summary>
      ''' These are the same strings as the gender list, but the functions here use the separate
      ''' SPOUSE_GENDERCODEVALUES enum. A value of one gender enum cannot be passed to the other's
      ''' GetDescription without a conversion.
      ''' </summary>
      Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
         Dim strReturn(2) As String
         strReturn(0) = "Unknown"
         strReturn(1) = "Male"
         strReturn(2) = "Female"

         Return strReturn
      End Function

      Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchTemplateAddFormData.SPOUSE_GENDERCODEVALUES
         Select Case description
            Case "Unknown"
               Return ConstituentUpdateBatchTemplateAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
            Case "Male"
               Return ConstituentUpdateBatchTemplateAddFormData.SPOUSE_GENDERCODEVALUES.Male
            Case "Female"
               Return ConstituentUpdateBatchTemplateAddFormData.SPOUSE_GENDERCODEVALUES.Female
            Case Else
               Throw New ArgumentOutOfRangeException("description")
         End Select
      End Function

      Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchTemplateAddFormData.SPOUSE_GENDERCODEVALUES) As String
         Select Case id
            Case ConstituentUpdateBatchTemplateAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
               Return "Unknown"
            Case ConstituentUpdateBatchTemplateAddFormData.SPOUSE_GENDERCODEVALUES.Male
               Return "Male"
            Case ConstituentUpdateBatchTemplateAddFormData.SPOUSE_GENDERCODEVALUES.Female
               Return "Female"
            Case Else
               Return String.Empty
         End Select
      End Function

   End Class
End Namespace
