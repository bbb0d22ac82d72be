' Translates between display text and enum values for four option lists of the
' ConstituentBatchRowAddForm3Data form: organization type, gender, educational-history status and
' spouse gender. Each list has three shared functions: GetList supplies the descriptions in
' display order, GetId turns a chosen description back into its enum member, and GetDescription
' does the reverse. The strings in a list's GetList, GetId and GetDescription must stay identical,
' since the text itself is the only link between them. No state is kept, and every call builds its
' own result.
Namespace AddForms.ConstituentBatchRow

    Public NotInheritable Class ConstituentBatchRowAddForm3Codes
        
        ''' <summary>
        ''' Private so the class can't be instantiated; it only holds shared functions, and
        ''' NotInheritable keeps it from being subclassed.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub
        
        ''' <summary>
        ''' Builds a fresh four-element array on each call, so a caller may change its copy without
        ''' affecting later calls.
        ''' </summary>
        Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
            Dim values(3) As String
            values(0) = "Individual"
            values(1) = "Organization"
            values(2) = "Household"
            values(3) = "Constituent group"
            
            Return values
        End Function
        
        Public Shared Function ISORGANIZATIONVALUES_GetId(ByVal description As String) As ConstituentBatchRowAddForm3Data.ISORGANIZATIONVALUES
            
            ' Matches only these exact strings; any other text, including Nothing (compared as an
            ' empty string) or a differently spelled value, falls to Case Else and throws.
            Select Case description
                Case "Individual"
                    Return ConstituentBatchRowAddForm3Data.ISORGANIZATIONVALUES.Individual
                    
                Case "Organization"
                    Return ConstituentBatchRowAddForm3Data.ISORGANIZATIONVALUES.Organization
                    
                Case "Household"
                    Return ConstituentBatchRowAddForm3Data.ISORGANIZATIONVALUES.Household
                    
                Case "Constituent group"
                    ' Display text "Constituent group" maps to the underscored member
                    ' Constituent_Group, so renaming either side means updating both GetId and
                    ' GetDescription here.
                    Return ConstituentBatchRowAddForm3Data.ISORGANIZATIONVALUES.Constituent_Group
                    
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
                    
            End Select

        End Function
        
        ''' <summary>
        ''' Inverse of ISORGANIZATIONVALUES_GetId: for example,
        ''' ISORGANIZATIONVALUES_GetDescription(ISORGANIZATIONVALUES_GetId("Household")) returns
        ''' "Household".
        ''' </summary>
        Public Shared Function ISORGANIZATIONVALUES_GetDescription(ByVal id As ConstituentBatchRowAddForm3Data.ISORGANIZATIONVALUES) As String
            
            Select Case id
                Case ConstituentBatchRowAddForm3Data.ISORGANIZATIONVALUES.Individual
                    Return "Individual"
                    
                Case ConstituentBatchRowAddForm3Data.ISORGANIZATIONVALUES.Organization
                    Return "Organization"
                    
                Case ConstituentBatchRowAddForm3Data.ISORGANIZATIONVALUES.Household
                    Return "Household"
                    
                Case ConstituentBatchRowAddForm3Data.ISORGANIZATIONVALUES.Constituent_Group
                    Return "Constituent group"
                    
                Case Else
                    ' Unlike GetId this does not throw: an integer cast to the enum that matches
                    ' no named member yields an empty string, so callers should treat empty as
                    ' unmapped.
                    Return String.Empty
                    
            End Select

        End Function
        
        ''' <summary>
        ''' Three gender descriptions in the same wording GENDERCODEVALUES_GetId accepts; the array
        ''' declared with upper bound 2 holds indices 0 through 2.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetList() As String()
            Dim values(2) As String
            values(0) = "Unknown"
            values(1) = "Male"
            values(2) = "Female"
            
            Return values
        End Function
        
        Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowAddForm3Data.GENDERCODEVALUES
            
            Select Case description
                Case "Unknown"
                    Return ConstituentBatchRowAddForm3Data.GENDERCODEVALUES.Unknown
                    
                Case "Male"
                    Return ConstituentBatchRowAddForm3Data.GENDERCODEVALUES.Male
                    
                Case "Female"
                    Return ConstituentBatchRowAddForm3Data.GENDERCODEVALUES.Female
                    
                Case Else
                    ' Any text outside the three listed descriptions throws rather than defaulting
                    ' to Unknown.
                    Throw New System.ArgumentOutOfRangeException("description")
                    
            End Select

        End Function
        
        Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowAddForm3Data.GENDERCODEVALUES) As String
            
            Select Case id
                Case ConstituentBatchRowAddForm3Data.GENDERCODEVALUES.Unknown
                    Return "Unknown"
                    
                Case ConstituentBatchRowAddForm3Data.GENDERCODEVALUES.Male
                    Return "Male"
                    
                Case ConstituentBatchRowAddForm3Data.GENDERCODEVALUES.Female
                    Return "Female"
                    
                Case Else
                    Return String.Empty
                    
            End Select

        End Function
        
        ''' <summary>
        ''' Status options for an educational-history entry; "Currently Attending" contains a space
        ''' and a capital A, and that exact text is what the matching GetId expects.
        ''' </summary>
        Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
            Dim values(3) As String
            values(0) = "Unknown"
            values(1) = "Currently Attending"
            values(2) = "Incomplete"
            values(3) = "Graduated"
            
            Return values
        End Function
        
        Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
            
            Select Case description
                Case "Unknown"
                    Return ConstituentBatchRowAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
                    
                Case "Currently Attending"
                    ' The two-word description maps to the underscored member Currently_Attending.
                    Return ConstituentBatchRowAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
                    
                Case "Incomplete"
                    Return ConstituentBatchRowAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
                    
                Case "Graduated"
                    Return ConstituentBatchRowAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
                    
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
                    
            End Select

        End Function
        
        Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
            
            Select Case id
                Case ConstituentBatchRowAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
                    Return "Unknown"
                    
                Case ConstituentBatchRowAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
                    Return "Currently Attending"
                    
                Case ConstituentBatchRowAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
                    Return "Incomplete"
                    
                Case ConstituentBatchRowAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
                    Return "Graduated"
                    
                Case Else
                    ' Undefined enum values again yield an empty string instead of an exception.
                    Return String.Empty
                    
            End Select

        End Function
        
        ''' <summary>
        ''' Same three descriptions as the gender list but tied to the separate
        ''' SPOUSE_GENDERCODEVALUES enum, so a wording change in one list has to be repeated by hand
        ''' in the other.
        ''' </summary>
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
            Dim values(2) As String
            values(0) = "Unknown"
            values(1) = "Male"
            values(2) = "Female"
            
            Return values
        End Function
        
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowAddForm3Data.SPOUSE_GENDERCODEVALUES
            
            Select Case description
                Case "Unknown"
                    Return ConstituentBatchRowAddForm3Data.SPOUSE_GENDERCODEVALUES.Unknown
                    
                Case "Male"
                    Return ConstituentBatchRowAddForm3Data.SPOUSE_GENDERCODEVALUES.Male
                    
                Case "Female"
                    Return ConstituentBatchRowAddForm3Data.SPOUSE_GENDERCODEVALUES.Female
                    
                Case Else
                    ' Throws ArgumentOutOfRangeException naming the description parameter for
                    ' unlisted text, the same as the other GetId functions.
                    Throw New System.ArgumentOutOfRangeException("description")
                    
            End Select

        End Function
        
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowAddForm3Data.SPOUSE_GENDERCODEVALUES) As String
            
            Select Case id
                Case ConstituentBatchRowAddForm3Data.SPOUSE_GENDERCODEVALUES.Unknown
                    Return "Unknown"
                    
                Case ConstituentBatchRowAddForm3Data.SPOUSE_GENDERCODEVALUES.Male
                    Return "Male"
                    
                Case ConstituentBatchRowAddForm3Data.SPOUSE_GENDERCODEVALUES.Female
                    Return "Female"
                    
                Case Else
                    ' Returns empty for unnamed values, the same fallback all four GetDescription
                    ' functions share.
                    Return String.Empty
                    
            End Select

        End Function
        
    End Class
    
End Namespace
