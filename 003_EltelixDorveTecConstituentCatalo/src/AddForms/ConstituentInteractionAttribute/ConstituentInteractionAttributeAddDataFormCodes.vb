' Translates between the texts "No" and "Yes" and the BOOLEANVALUEVALUES enum used by the
' interaction attribute form. BOOLEANVALUEVALUES_GetList gives the texts. GetId maps a text to its
' member and throws on anything else, and GetDescription maps a member back to its text or to
' String.Empty.
Imports Eltelix.DorveTec.XMLTypes
Imports Eltelix.DorveTec.WebApi

Namespace AddForms.ConstituentInteractionAttribute
''' <summary>
''' Codes for codetables for the ConstituentInteractionAttribute add form
''' </summary>
Public NotInheritable Class ConstituentInteractionAttributeAddDataFormCodes

        ''' <summary>
        ''' Private constructor, because the class only carries shared functions.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Returns the list of descriptions of the BOOLEANVALUEVALUES codetable
        ''' </summary>
        ''' <returns>string[]</returns>
        Public Shared Function BOOLEANVALUEVALUES_GetList() As String()
            ' Each call returns a new two-element array, No first and Yes second, so callers may
            ' change it without affecting later calls.
            Return New String(){
            "No",
            "Yes" }
        End Function
        
        ''' <summary>
        ''' Returns the id for the BOOLEANVALUEVALUES codetable
        ''' </summary>
        ''' <param name="description">string</param>
        ''' <returns>ConstituentInteractionAttributeAddDataFormData.BOOLEANVALUEVALUES</returns>
        Public Shared Function BOOLEANVALUEVALUES_GetId(description As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeAddDataFormData.BOOLEANVALUEVALUES
            ' Only the exact texts "No" and "Yes" match; for example, "Yes" returns
            ' BOOLEANVALUEVALUES.Yes.
            Select Case description
                Case "No"
                    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeAddDataFormData.BOOLEANVALUEVALUES.No
                Case "Yes"
                    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeAddDataFormData.BOOLEANVALUEVALUES.Yes
                
            End Select

            ' Any other text, Nothing included, raises ArgumentOutOfRangeException naming the
            ' description parameter.
            Throw New ArgumentOutOfRangeException("description")
        End Function

        ''' <summary>
        ''' Returns the description for the BOOLEANVALUEVALUES codetable
        ''' </summary>
        ''' <param name="id">ConstituentInteractionAttributeAddDataFormData.BOOLEANVALUEVALUES</param>
        ''' <returns>string</returns>
        Public Shared Function BOOLEANVALUEVALUES_GetDescription(id As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeAddDataFormData.BOOLEANVALUEVALUES) As String
            Select Case id
            
                Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeAddDataFormData.BOOLEANVALUEVALUES.No
                    Return "No"

                Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeAddDataFormData.BOOLEANVALUEVALUES.Yes
                    Return "Yes"

            End Select
            ' A value that is neither No nor Yes, such as one cast from an unlisted number, gets
            ' String.Empty rather than an exception.
            Return String.Empty
        End Function


End Class
End Namespace
