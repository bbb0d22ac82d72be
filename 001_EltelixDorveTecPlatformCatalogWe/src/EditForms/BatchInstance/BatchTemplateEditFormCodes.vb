' Translates between the display texts of the template use code and the
' BatchTemplateEditFormData.TEMPLATEUSECODEVALUES members. GetList gives the texts in a fixed
' order for a picker, GetId maps a chosen text back to its member, and GetDescription maps a
' member to its text. Each list entry therefore survives a round trip through GetId and
' GetDescription.
Option Explicit On
Option Strict On

#If TARGET_DB <> "INMEMORY" Then
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.BatchInstance
Public NotInheritable Class BatchTemplateEditFormCodes

    Private Sub New()
        'Do not create instances.
    End Sub

    Public Shared Function TEMPLATEUSECODEVALUES_GetList() As String()
        Dim list(3) As String
        list(0) = "Batch entry and import"
        list(1) = "Batch entry only"
        list(2) = "Import only"
        list(3) = "System-defined"
        Return list
    End Function

    Public Shared Function TEMPLATEUSECODEVALUES_GetId(ByVal description As String) As BatchTemplateEditFormData.TEMPLATEUSECODEVALUES
        Select Case description
            Case "Batch entry and import"
                Return BatchTemplateEditFormData.TEMPLATEUSECODEVALUES.Batch_Entry_And_Import
            Case "Batch entry only"
                Return BatchTemplateEditFormData.TEMPLATEUSECODEVALUES.Batch_Entry_Only
            Case "Import only"
                Return BatchTemplateEditFormData.TEMPLATEUSECODEVALUES.Import_Only
            Case "System-defined"
                Return BatchTemplateEditFormData.TEMPLATEUSECODEVALUES.SystemDefined
        End Select
        ' Any text that is not in the list, including Nothing, ends here instead of returning a
        ' default member.
        Throw New ArgumentOutOfRangeException("description")
    End Function

    Public Shared Function TEMPLATEUSECODEVALUES_GetDescription(ByVal id As BatchTemplateEditFormData.TEMPLATEUSECODEVALUES) As String
        Select Case id
            Case BatchTemplateEditFormData.TEMPLATEUSECODEVALUES.Batch_Entry_And_Import
                Return "Batch entry and import"
            Case BatchTemplateEditFormData.TEMPLATEUSECODEVALUES.Batch_Entry_Only
                Return "Batch entry only"
            Case BatchTemplateEditFormData.TEMPLATEUSECODEVALUES.Import_Only
                Return "Import only"
            Case BatchTemplateEditFormData.TEMPLATEUSECODEVALUES.SystemDefined
                Return "System-defined"
        End Select
        ' A member outside the four cases, such as an integer cast to the enum, gives an empty
        ' string rather than an exception.
        Return String.Empty
    End Function

End Class
End Namespace
#End If
