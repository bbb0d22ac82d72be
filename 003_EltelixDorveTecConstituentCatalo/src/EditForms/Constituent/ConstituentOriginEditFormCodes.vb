Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server

Namespace EditForms.Constituent
  ''' <summary>
  ''' List code values corresponding to this form.
  ''' </summary>
  ''' <remarks>
  ''' Use this class to generate a list of code values to populate a drop-down list or similar.
  ''' </remarks>
  Public NotInheritable Class ConstituentOriginEditFormCodes

    ' Do not allow instances to be created
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Index order follows the enum. Position 0 is User (0) and position 1 is Web Forms (1), so a
    ''' list index can be cast to ORIGINCODEVALUES.
    ''' </summary>
    Public Shared Function ORIGINCODEVALUES_GetList() As String()
      Dim rtn(1) As String
      rtn(0) = "User"
      rtn(1) = "Web Forms"
      Return rtn
    End Function

    ''' <summary>
    ''' Any text other than the two descriptions, Nothing included, throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Function ORIGINCODEVALUES_GetId(ByVal description As String) As EditForms.Constituent.ConstituentOriginEditFormData.ORIGINCODEVALUES
      Select Case description
        Case "User"
          Return EditForms.Constituent.ConstituentOriginEditFormData.ORIGINCODEVALUES.User
        Case "Web Forms"
          Return EditForms.Constituent.ConstituentOriginEditFormData.ORIGINCODEVALUES.Web_Forms
        Case Else
          Throw New System.ArgumentOutOfRangeException("description")
      End Select
    End Function

    ''' <summary>
    ''' Unlike ORIGINCODEVALUES_GetId this never throws; an undefined value returns String.Empty.
    ''' </summary>
    Public Shared Function ORIGINCODEVALUES_GetDescription(ByVal id As EditForms.Constituent.ConstituentOriginEditFormData.ORIGINCODEVALUES) As String
      Select Case id
        Case EditForms.Constituent.ConstituentOriginEditFormData.ORIGINCODEVALUES.User
          Return "User"
        Case EditForms.Constituent.ConstituentOriginEditFormData.ORIGINCODEVALUES.Web_Forms
          Return "Web Forms"
        Case Else
          Return String.Empty
      End Select
    End Function
  End Class
End Namespace
