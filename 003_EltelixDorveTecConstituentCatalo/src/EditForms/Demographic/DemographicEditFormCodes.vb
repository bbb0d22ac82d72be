Namespace EditForms.Demographic
    ''' <summary>
    ''' Contains methods for working with the codes on the DemographicEditForm data form.
    ''' </summary>
    Public NotInheritable Class DemographicEditFormCodes

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Gets a list of descriptions for the CONSTITUENTTYPEVALUES code table.
        ''' </summary>
        Public Shared Function CONSTITUENTTYPEVALUES_GetList() As String()
            ' Order matches the enum's numeric values, so index 2 is "Household", which is
            ' CONSTITUENTTYPEVALUES.Household (2).
            Return New String() {"Individual", "Organization", "Household", "Group"}
        End Function

        ''' <summary>
        ''' Gets the ID from a description for the CONSTITUENTTYPEVALUES code table.
        ''' </summary>
        Public Shared Function CONSTITUENTTYPEVALUES_GetId(ByVal description As String) As DemographicEditFormData.CONSTITUENTTYPEVALUES
            ' Only the exact labels from the list match. Under the default binary comparison
            ' "individual", an empty string or Nothing falls through to the exception.
            Select Case description
                Case "Individual"
                    Return DemographicEditFormData.CONSTITUENTTYPEVALUES.Individual
                Case "Organization"
                    Return DemographicEditFormData.CONSTITUENTTYPEVALUES.Organization
                Case "Household"
                    Return DemographicEditFormData.CONSTITUENTTYPEVALUES.Household
                Case "Group"
                    Return DemographicEditFormData.CONSTITUENTTYPEVALUES.Group

                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Gets the description from a ID for the CONSTITUENTTYPEVALUES code table.
        ''' </summary>
        Public Shared Function CONSTITUENTTYPEVALUES_GetDescription(ByVal id As DemographicEditFormData.CONSTITUENTTYPEVALUES) As String
            Select Case id
                Case DemographicEditFormData.CONSTITUENTTYPEVALUES.Individual
                    Return "Individual"
                Case DemographicEditFormData.CONSTITUENTTYPEVALUES.Organization
                    Return "Organization"
                Case DemographicEditFormData.CONSTITUENTTYPEVALUES.Household
                    Return "Household"
                Case DemographicEditFormData.CONSTITUENTTYPEVALUES.Group
                    Return "Group"

                ' Any value outside 0 to 3, such as a cast byte of 7, gives an empty string rather
                ' than an exception.
                Case Else
                    Return String.Empty
            End Select
        End Function

    End Class
End Namespace
