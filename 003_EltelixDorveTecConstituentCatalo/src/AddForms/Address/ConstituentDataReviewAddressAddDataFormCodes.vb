' Converts between the display strings and the ORIGINCODEVALUES enum values of the form data.
' GetList supplies the descriptions, GetId maps a description to its enum value, and
' GetDescription maps an enum value back to its description.
Imports Eltelix.DorveTec

Namespace AddForms.Address
Public NotInheritable Class ConstituentDataReviewAddressAddDataFormCodes

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Each string here is accepted by ORIGINCODEVALUES_GetId, so GetDescription(GetId("Web
    ''' Forms")) gives back "Web Forms".
    ''' </summary>
    Public Shared Function ORIGINCODEVALUES_GetList() As String()
        Return New String(){
            "User",
            "Web Forms"
        }
    End Function

    Public Shared Function ORIGINCODEVALUES_GetId(ByVal description As String) As ConstituentDataReviewAddressAddDataFormData.ORIGINCODEVALUES
        Select Case (description)
            Case "User"
                Return ConstituentDataReviewAddressAddDataFormData.ORIGINCODEVALUES.User
            Case "Web Forms"
                Return ConstituentDataReviewAddressAddDataFormData.ORIGINCODEVALUES.Web_Forms
            Case Else
                ' A description outside the list, including Nothing or an empty string, throws
                ' instead of returning a default value.
                Throw New ArgumentOutOfRangeException("description")        
        End Select

    End Function

    Public Shared Function ORIGINCODEVALUES_GetDescription(ByVal id As ConstituentDataReviewAddressAddDataFormData.ORIGINCODEVALUES) As String
        Select Case (id)
            Case ConstituentDataReviewAddressAddDataFormData.ORIGINCODEVALUES.User
                Return "User"
            Case ConstituentDataReviewAddressAddDataFormData.ORIGINCODEVALUES.Web_Forms
                Return "Web Forms"
            ' Unlike GetId, an unmatched enum value returns an empty string rather than throwing.
            Case Else
                Return String.Empty
        End Select

    End Function

End Class
End Namespace
