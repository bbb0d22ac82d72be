' Converts between IndividualBiographicalEditForm3Data.GENDERCODEVALUES and its description
' strings in both directions, and lists every description. The three methods must stay in step
' with each other and with the enum.
#Region " Auto-generated Variable Codes Class "
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace EditForms.Constituent

  Public NotInheritable Class IndividualBiographicalEditForm3Codes

    Private Sub New()
    End Sub

#Region " GENDERCODE Variable Code Values "

    'Loads a list of the GENDERCODE description values
    Public Shared Function GENDERCODEVALUES_GetList() As String()
      ' Each index equals the matching enum value, so lst(2) is "Female" and
      ' GENDERCODEVALUES.Female is 2.
      Dim lst(2) As String
      lst(0) = "Unknown"
      lst(1) = "Male"
      lst(2) = "Female"
      Return lst
    End Function

    'Loads a current ID for the GENDERCODE description
    Public Shared Function GENDERCODEVALUES_GetId( _
      ByVal description As String) _
      As IndividualBiographicalEditForm3Data.GENDERCODEVALUES

      ' Only the three exact descriptions match. Any other text, including Nothing, which VB
      ' compares as an empty string, reaches Case Else and throws.
      Select Case description
        Case "Unknown"
          Return IndividualBiographicalEditForm3Data.GENDERCODEVALUES.Unknown
        Case "Male"
          Return IndividualBiographicalEditForm3Data.GENDERCODEVALUES.Male
        Case "Female"
          Return IndividualBiographicalEditForm3Data.GENDERCODEVALUES.Female
        Case Else
          Throw New System.ArgumentOutOfRangeException("description")
      End Select
    End Function

    'Loads a current description for the GENDERCODE ID
    Public Shared Function GENDERCODEVALUES_GetDescription( _
      ByVal id As IndividualBiographicalEditForm3Data.GENDERCODEVALUES) _
      As String

      Select Case id
        Case IndividualBiographicalEditForm3Data.GENDERCODEVALUES.Unknown
          Return "Unknown"
        Case IndividualBiographicalEditForm3Data.GENDERCODEVALUES.Male
          Return "Male"
        Case IndividualBiographicalEditForm3Data.GENDERCODEVALUES.Female
          Return "Female"
      End Select
      ' Reached for an enum value with no named member, such as one cast from an out-of-range
      ' byte; such a value gets an empty string instead of an exception.
      Return String.Empty
    End Function

#End Region

  End Class

End Namespace

#End Region
