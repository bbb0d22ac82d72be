' Maps each of four code fields of the form data between their display strings and their enum
' values, for filling choice lists and reading choices back. Every field has the same three
' methods: GetList gives the choices, GetId turns a chosen string into the enum, and
' GetDescription turns the enum back into text. Each string from a GetList passes through GetId
' and GetDescription unchanged, so a round trip loses nothing. Keep the three methods of a field
' in step when adding a value.
Imports System

Namespace EditForms.ConstituentBatchRow
   Public NotInheritable Class ConstituentBatchRowEditForm7Codes
      Private Sub New()
      End Sub
      ''' <summary>
      ''' Builds a new array on each call, so a caller may reorder or change the result without
      ''' affecting later calls.
      ''' </summary>
      Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
         Dim values As String() = { _
            "Individual", _
            "Organization", _
            "Household", _
            "Constituent group" _
         }

         Return values
      End Function

      ''' <summary>
      ''' Matches the whole description against each listed string; for example "Constituent group"
      ''' returns Constituent_Group.
      ''' </summary>
      Public Shared Function ISORGANIZATIONVALUES_GetId(description As String) As ConstituentBatchRowEditForm7Data.ISORGANIZATIONVALUES
         Select Case description
            Case ("Individual") : Return ConstituentBatchRowEditForm7Data.ISORGANIZATIONVALUES.Individual
            Case ("Organization") : Return ConstituentBatchRowEditForm7Data.ISORGANIZATIONVALUES.Organization
            Case ("Household") : Return ConstituentBatchRowEditForm7Data.ISORGANIZATIONVALUES.Household
            Case ("Constituent group") : Return ConstituentBatchRowEditForm7Data.ISORGANIZATIONVALUES.Constituent_Group
         End Select

         ' Reached for any text not listed above, including an empty string or Nothing, so callers
         ' should pass a value taken from the GetList result.
         Throw New ArgumentOutOfRangeException(NameOf(description))
      End Function

      ''' <summary>
      ''' Inverse of the GetId method above; for example, Household gives "Household".
      ''' </summary>
      Public Shared Function ISORGANIZATIONVALUES_GetDescription(id As ConstituentBatchRowEditForm7Data.ISORGANIZATIONVALUES) As String
         Select Case id
            Case ConstituentBatchRowEditForm7Data.ISORGANIZATIONVALUES.Individual : Return "Individual"
            Case ConstituentBatchRowEditForm7Data.ISORGANIZATIONVALUES.Organization : Return "Organization"
            Case ConstituentBatchRowEditForm7Data.ISORGANIZATIONVALUES.Household : Return "Household"
            Case ConstituentBatchRowEditForm7Data.ISORGANIZATIONVALUES.Constituent_Group : Return "Constituent group"
         End Select

         ' An id outside the four listed members, such as an integer cast to the enum, yields an
         ' empty string instead of an exception, unlike GetId.
         Return String.Empty
      End Function

      ''' <summary>
      ''' Same three choices as the spouse list below, but backed by a separate enum type, so values
      ''' of the two cannot be mixed without conversion.
      ''' </summary>
      Public Shared Function GENDERCODEVALUES_GetList() As String()
         Dim values As String() = { _
            "Unknown", _
            "Male", _
            "Female" _
         }

         Return values
      End Function

      ''' <summary>
      ''' "Female" returns GENDERCODEVALUES.Female; any text not listed falls through and throws at
      ''' the end.
      ''' </summary>
      Public Shared Function GENDERCODEVALUES_GetId(description As String) As ConstituentBatchRowEditForm7Data.GENDERCODEVALUES
         Select Case description
            Case ("Unknown") : Return ConstituentBatchRowEditForm7Data.GENDERCODEVALUES.Unknown
            Case ("Male") : Return ConstituentBatchRowEditForm7Data.GENDERCODEVALUES.Male
            Case ("Female") : Return ConstituentBatchRowEditForm7Data.GENDERCODEVALUES.Female
         End Select

         Throw New ArgumentOutOfRangeException(NameOf(description))
      End Function

      Public Shared Function GENDERCODEVALUES_GetDescription(id As ConstituentBatchRowEditForm7Data.GENDERCODEVALUES) As String
         Select Case id
            Case ConstituentBatchRowEditForm7Data.GENDERCODEVALUES.Unknown : Return "Unknown"
            Case ConstituentBatchRowEditForm7Data.GENDERCODEVALUES.Male : Return "Male"
            Case ConstituentBatchRowEditForm7Data.GENDERCODEVALUES.Female : Return "Female"
         End Select

         Return String.Empty
      End Function

      ''' <summary>
      ''' "None" is a real choice here, distinct from the empty string that GetDescription returns
      ''' for an unknown id.
      ''' </summary>
      Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
         Dim values As String() = { _
            "None", _
            "Currently Attending", _
            "Incomplete", _
            "Graduated" _
         }

         Return values
      End Function

      ''' <summary>
      ''' "Currently Attending" maps to the member Currently_Attending, with the space in the text
      ''' replaced by an underscore in the member name.
      ''' </summary>
      Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(description As String) As ConstituentBatchRowEditForm7Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
         Select Case description
            Case ("None") : Return ConstituentBatchRowEditForm7Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None
            Case ("Currently Attending") : Return ConstituentBatchRowEditForm7Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
            Case ("Incomplete") : Return ConstituentBatchRowEditForm7Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
            Case ("Graduated") : Return ConstituentBatchRowEditForm7Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
         End Select

         Throw New ArgumentOutOfRangeException(NameOf(description))
      End Function

      Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(id As ConstituentBatchRowEditForm7Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
         Select Case id
            Case ConstituentBatchRowEditForm7Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None : Return "None"
            Case ConstituentBatchRowEditForm7Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending : Return "Currently Attending"
            Case ConstituentBatchRowEditForm7Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete : Return "Incomplete"
            Case ConstituentBatchRowEditForm7Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated : Return "Graduated"
         End Select

         ' Gives an empty result for an unlisted id, so a caller can test for String.Empty to
         ' detect one.
         Return String.Empty
      End Function

      ''' <summary>
      ''' Separate list for the spouse, so the spouse's gender is chosen independently of the
      ''' constituent's own.
      ''' </summary>
      Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
         Dim values As String() = { _
            "Unknown", _
            "Male", _
            "Female" _
         }

         Return values
      End Function

      ''' <summary>
      ''' Follows the same rules as GENDERCODEVALUES_GetId but returns the spouse enum type.
      ''' </summary>
      Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(description As String) As ConstituentBatchRowEditForm7Data.SPOUSE_GENDERCODEVALUES
         Select Case description
            Case ("Unknown") : Return ConstituentBatchRowEditForm7Data.SPOUSE_GENDERCODEVALUES.Unknown
            Case ("Male") : Return ConstituentBatchRowEditForm7Data.SPOUSE_GENDERCODEVALUES.Male
            Case ("Female") : Return ConstituentBatchRowEditForm7Data.SPOUSE_GENDERCODEVALUES.Female
         End Select

         Throw New ArgumentOutOfRangeException(NameOf(description))
      End Function

      Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(id As ConstituentBatchRowEditForm7Data.SPOUSE_GENDERCODEVALUES) As String
         Select Case id
            Case ConstituentBatchRowEditForm7Data.SPOUSE_GENDERCODEVALUES.Unknown : Return "Unknown"
            Case ConstituentBatchRowEditForm7Data.SPOUSE_GENDERCODEVALUES.Male : Return "Male"
            Case ConstituentBatchRowEditForm7Data.SPOUSE_GENDERCODEVALUES.Female : Return "Female"
         End Select

         ' As with the other GetDescription methods, an unlisted id gives an empty string rather
         ' than throwing.
         Return String.Empty
      End Function

   End Class
End Namespace
