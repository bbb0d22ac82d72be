' Converts the gender code enum of RelationshipConfigurationEditFormData to and from its display
' strings, and lists those strings in enum order: Any, Male, Female.
Option Strict On
Option Explicit On

Imports System.Linq
Imports Eltelix.DorveTec.WebAPI
Imports Microsoft.VisualBasic.CompilerServices
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.RelationshipConfiguration
    Public NotInheritable Class RelationshipConfigurationEditFormCodes
        Private Sub New()

            MyBase.New()
        End Sub

        ''' <summary>
        ''' Each index in the returned array equals the enum value; for example, ret(1) is Male,
        ''' which is 1.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetList() As String()

            Dim ret(2) As String
            ret(0) = "Any"
            ret(1) = "Male"
            ret(2) = "Female"
            Return ret
        End Function

        ''' <summary>
        ''' Any text other than the three exact descriptions throws ArgumentOutOfRangeException
        ''' naming the description parameter. For example, "Male" returns Male (1) and "male2"
        ''' throws.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetId(description As String) As RelationshipConfigurationEditFormData.GENDERCODEVALUES
            Dim selectedDescription As String

            selectedDescription = description
            If selectedDescription = "Any" Then
                Return RelationshipConfigurationEditFormData.GENDERCODEVALUES.Any
            ElseIf selectedDescription = "Male" Then
                Return RelationshipConfigurationEditFormData.GENDERCODEVALUES.Male
            ElseIf selectedDescription = "Female" Then
                Return RelationshipConfigurationEditFormData.GENDERCODEVALUES.Female
            Else
                Throw New ArgumentOutOfRangeException("description")
            End If
        End Function

        Public Shared Function GENDERCODEVALUES_GetDescription(id As RelationshipConfigurationEditFormData.GENDERCODEVALUES) As String
            Select Case id
                Case RelationshipConfigurationEditFormData.GENDERCODEVALUES.Any
                    Return "Any"
                Case RelationshipConfigurationEditFormData.GENDERCODEVALUES.Male
                    Return "Male"
                Case RelationshipConfigurationEditFormData.GENDERCODEVALUES.Female
                    Return "Female"
            End Select
            ' A value outside the three members, such as one cast from the number 5, falls through
            ' the Select and yields an empty string rather than an error.
            Return String.Empty
        End Function
    End Class
End Namespace
