' Converts between display text and enum values for three code fields of
' ConstituentUpdateBatchRowAddFormData: constituent type, gender and spouse gender. Each field has
' three functions. GetList returns the descriptions in a fixed order, GetId maps a description to
' its enum value and throws on unknown text, and GetDescription maps an enum value back to text
' and returns an empty string when the value is unknown. The strings must match exactly across all
' three functions of a field, so that a description taken from GetList always round-trips through
' GetId and GetDescription.
Namespace AddForms.BatchConstituentUpdate

    Public NotInheritable Class ConstituentUpdateBatchRowAddFormCodes
       
        ''' <summary>
        ''' The private constructor prevents instances; the class holds only Shared lookup
        ''' functions.
        ''' </summary>
        Private Sub New()
        End Sub

        
        Public Shared Function CONSTITUENTTYPECODEVALUES_GetList() As String()
            ' In VB the declared bound is the upper index, so result(3) holds four elements,
            ' indexes 0 to 3, one per constituent type.
            Dim result(3) As String
            result(0) = "Individual"
            result(1) = "Organization"
            result(2) = "Household"
            result(3) = "Constituent group"
            Return result
        End Function

        
        ''' <summary>
        ''' Matches whole strings. Under the default Option Compare Binary, "individual" does not
        ''' match "Individual" and throws. A Nothing description compares equal to an empty string,
        ''' matches no case, and also throws ArgumentOutOfRangeException.
        ''' </summary>
        Public Shared Function CONSTITUENTTYPECODEVALUES_GetId(ByVal description As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchConstituentUpdate.ConstituentUpdateBatchRowAddFormData.CONSTITUENTTYPECODEVALUES
            Select Case description
            Case "Individual"
                Return ConstituentUpdateBatchRowAddFormData.CONSTITUENTTYPECODEVALUES.Individual
            Case "Organization"
                Return ConstituentUpdateBatchRowAddFormData.CONSTITUENTTYPECODEVALUES.Organization
            Case "Household"
                Return ConstituentUpdateBatchRowAddFormData.CONSTITUENTTYPECODEVALUES.Household
            Case "Constituent group"
                Return ConstituentUpdateBatchRowAddFormData.CONSTITUENTTYPECODEVALUES.Constituent_Group
            Case Else
                Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        
        ''' <summary>
        ''' Unlike GetId, this function does not throw. An enum value outside the four named
        ''' members, such as an integer cast into the enum, returns String.Empty.
        ''' </summary>
        Public Shared Function CONSTITUENTTYPECODEVALUES_GetDescription(ByVal id As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchConstituentUpdate.ConstituentUpdateBatchRowAddFormData.CONSTITUENTTYPECODEVALUES) As String
            Select Case id
            Case ConstituentUpdateBatchRowAddFormData.CONSTITUENTTYPECODEVALUES.Individual
                Return "Individual"
            Case ConstituentUpdateBatchRowAddFormData.CONSTITUENTTYPECODEVALUES.Organization
                Return "Organization"
            Case ConstituentUpdateBatchRowAddFormData.CONSTITUENTTYPECODEVALUES.Household
                Return "Household"
            Case ConstituentUpdateBatchRowAddFormData.CONSTITUENTTYPECODEVALUES.Constituent_Group
                Return "Constituent group"
            Case Else
                Return System.String.Empty
            End Select
        End Function

        
        Public Shared Function GENDERCODEVALUES_GetList() As String()
            ' result(2) gives three elements, indexes 0 to 2, matching the three gender
            ' descriptions.
            Dim result(2) As String
            result(0) = "Unknown"
            result(1) = "Male"
            result(2) = "Female"
            Return result
        End Function

        
        ''' <summary>
        ''' Case-sensitive exact match. Any text other than the three listed descriptions, including
        ''' Nothing, raises ArgumentOutOfRangeException.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchConstituentUpdate.ConstituentUpdateBatchRowAddFormData.GENDERCODEVALUES
            Select Case description
            Case "Unknown"
                Return ConstituentUpdateBatchRowAddFormData.GENDERCODEVALUES.Unknown
            Case "Male"
                Return ConstituentUpdateBatchRowAddFormData.GENDERCODEVALUES.Male
            Case "Female"
                Return ConstituentUpdateBatchRowAddFormData.GENDERCODEVALUES.Female
            Case Else
                Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        
        ''' <summary>
        ''' An unnamed enum value returns String.Empty instead of throwing.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchConstituentUpdate.ConstituentUpdateBatchRowAddFormData.GENDERCODEVALUES) As String
            Select Case id
            Case ConstituentUpdateBatchRowAddFormData.GENDERCODEVALUES.Unknown
                Return "Unknown"
            Case ConstituentUpdateBatchRowAddFormData.GENDERCODEVALUES.Male
                Return "Male"
            Case ConstituentUpdateBatchRowAddFormData.GENDERCODEVALUES.Female
                Return "Female"
            Case Else
                Return System.String.Empty
            End Select
        End Function

        
        ''' <summary>
        ''' Has the same three descriptions in the same order as GENDERCODEVALUES_GetList, but it
        ''' pairs with the separate SPOUSE_GENDERCODEVALUES enum.
        ''' </summary>
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
            Dim result(2) As String
            result(0) = "Unknown"
            result(1) = "Male"
            result(2) = "Female"
            Return result
        End Function

        
        ''' <summary>
        ''' Returns members of SPOUSE_GENDERCODEVALUES rather than GENDERCODEVALUES, so the two
        ''' gender fields cannot be mixed without a conversion. Unknown text throws.
        ''' </summary>
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchConstituentUpdate.ConstituentUpdateBatchRowAddFormData.SPOUSE_GENDERCODEVALUES
            Select Case description
            Case "Unknown"
                Return ConstituentUpdateBatchRowAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
            Case "Male"
                Return ConstituentUpdateBatchRowAddFormData.SPOUSE_GENDERCODEVALUES.Male
            Case "Female"
                Return ConstituentUpdateBatchRowAddFormData.SPOUSE_GENDERCODEVALUES.Female
            Case Else
                Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        
        ''' <summary>
        ''' An unnamed enum value returns String.Empty, matching the behaviour of the other
        ''' GetDescription functions.
        ''' </summary>
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchConstituentUpdate.ConstituentUpdateBatchRowAddFormData.SPOUSE_GENDERCODEVALUES) As String
            Select Case id
            Case ConstituentUpdateBatchRowAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
                Return "Unknown"
            Case ConstituentUpdateBatchRowAddFormData.SPOUSE_GENDERCODEVALUES.Male
                Return "Male"
            Case ConstituentUpdateBatchRowAddFormData.SPOUSE_GENDERCODEVALUES.Female
                Return "Female"
            Case Else
                Return System.String.Empty
            End Select
        End Function

   End Class

End Namespace
