' Maps the three GENDERCODEVALUES members of ConstituentSpouseAddFormData to display text and
' back. GetList gives the texts in the same order as the ids 0, 1 and 2 that GetId returns.
Option Strict Off

Namespace AddForms.Relationship
    
    Public NotInheritable Class ConstituentSpouseAddFormCodes
        
        Private Sub New()
            MyBase.New()
        End Sub
        
        Public Shared Function GENDERCODEVALUES_GetList() As String()
            Return New String(2) {
                        "Unknown",
                        "Male",
                        "Female"}
        End Function
        
        ''' <summary>
        ''' Needs the exact text from GetList, and any other text throws
        ''' ArgumentOutOfRangeException. The integer literals convert to enum values because Option
        ''' Strict is Off.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentSpouseAddFormData.GENDERCODEVALUES
            Select Case description
                
                Case "Unknown"
                    Return 0
                
                Case "Male"
                    Return 1
                
                Case "Female"
                    Return 2
                
                Case Else
                    Throw New ArgumentOutOfRangeException(NameOf(description))
            End Select
        End Function
        
        Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentSpouseAddFormData.GENDERCODEVALUES) As String
            Select Case id
                
                Case ConstituentSpouseAddFormData.GENDERCODEVALUES.Unknown
                    Return "Unknown"
                
                Case ConstituentSpouseAddFormData.GENDERCODEVALUES.Male
                    Return "Male"
                
                Case ConstituentSpouseAddFormData.GENDERCODEVALUES.Female
                    Return "Female"

                ' An unmatched id returns an empty string instead of throwing, unlike GetId.
                Case Else
                    Return String.Empty
            End Select
        End Function
        
    End Class
    
End Namespace
