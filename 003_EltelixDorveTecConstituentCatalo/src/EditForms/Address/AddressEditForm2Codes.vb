' Translates between display descriptions and AddressEditForm2Data.ORIGINCODEVALUES members in
' both directions, and lists the descriptions in a fixed order.
Namespace EditForms.Address
Public NotInheritable Class AddressEditForm2Codes
  
  Private Sub New()
  End Sub
  
  Public Shared Function ORIGINCODEVALUES_GetList() As String()
    ' Upper bound 1 gives a two-element array, one entry per description below.
    Dim listItemDescriptions(1) As String
    listItemDescriptions(0) = "User"
    listItemDescriptions(1) = "Web Forms"
    Return listItemDescriptions
    
  End Function
				
  Public Shared Function ORIGINCODEVALUES_GetId(ByVal description As String) As AddressEditForm2Data.ORIGINCODEVALUES
    ' The description must equal one of the listed strings; any other value throws
    ' ArgumentOutOfRangeException naming description.
    Select Case description
      Case "User"
        Return AddressEditForm2Data.ORIGINCODEVALUES.User
      Case "Web Forms"
        Return AddressEditForm2Data.ORIGINCODEVALUES.Web_Forms
      Case Else 
        Throw New System.ArgumentOutOfRangeException("description")
    End Select
  End Function
  
  ''' <summary>
  ''' An ID without a case below returns String.Empty rather than throwing, unlike
  ''' ORIGINCODEVALUES_GetId.
  ''' </summary>
  Public Shared Function ORIGINCODEVALUES_GetDescription(ByVal id As AddressEditForm2Data.ORIGINCODEVALUES) As String
    Select Case id
      Case AddressEditForm2Data.ORIGINCODEVALUES.User
        Return "User"
      Case AddressEditForm2Data.ORIGINCODEVALUES.Web_Forms
        Return "Web Forms"
      Case Else
        Return String.Empty
    End Select
    
  End Function
End Class
End Namespace
