' Maps the two render styles of the attribute form extension add form to and from their display
' text. GetList gives "Tab" and "After parent", GetId maps that text to its code, and
' GetDescription maps a code back to its text.
Namespace AddForms.AttributeFormExtension
  Public NotInheritable Class AttributeFormExtensionAddFormCodes
    Private Sub New()
    End Sub
    Public Shared Function RENDERSTYLEVALUES_GetList() As String()
      Return New String() { _
        "Tab", _
        "After parent" _
      }
    End Function
    ''' <summary>
    ''' Only "Tab" and "After parent" match exactly; any other text throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Function RENDERSTYLEVALUES_GetId(description As String) As AttributeFormExtensionAddFormData.RENDERSTYLEVALUES
      Select Case description
        Case "Tab" : Return AttributeFormExtensionAddFormData.RENDERSTYLEVALUES.Tab
        Case "After parent" : Return AttributeFormExtensionAddFormData.RENDERSTYLEVALUES.After_Parent
        Case Else
          Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function
    ''' <summary>
    ''' A value outside the two named members returns an empty string instead of throwing.
    ''' </summary>
    Public Shared Function RENDERSTYLEVALUES_GetDescription(id As AttributeFormExtensionAddFormData.RENDERSTYLEVALUES) As String
      Select Case id
        Case AttributeFormExtensionAddFormData.RENDERSTYLEVALUES.Tab : Return "Tab"
        Case AttributeFormExtensionAddFormData.RENDERSTYLEVALUES.After_Parent : Return "After parent"
        Case Else
          Return String.Empty
      End Select
    End Function
  End Class
End Namespace
