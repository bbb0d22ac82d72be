' Translates the interaction category add form's sort method codes between display text and the
' SORTMETHODCODEVALUES enum. GetList supplies the choices, GetId turns a chosen text into its enum
' value, and GetDescription turns it back, so the strings in all three must stay identical.
Imports System
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionCategory

Namespace AddForms.InteractionCategory
   Public NotInheritable Class InteractionCategoryAddFormCodes
      Private Sub New()
      End Sub

      Public Shared Function SORTMETHODCODEVALUES_GetList() As String()
         Return New String() { _
         "Alpha", _
         "User-Defined"}
      End Function

      ''' <summary>
      ''' Any text other than the two listed throws, so pass only descriptions taken from GetList.
      ''' </summary>
      Public Shared Function SORTMETHODCODEVALUES_GetId(description As String) As InteractionCategoryAddFormData.SORTMETHODCODEVALUES
         Select Case description
            Case "Alpha"
               Return InteractionCategoryAddFormData.SORTMETHODCODEVALUES.Alpha
            Case "User-Defined"
               Return InteractionCategoryAddFormData.SORTMETHODCODEVALUES.UserDefined
            Case Else
               Throw New ArgumentOutOfRangeException("description")
         End Select
      End Function

      Public Shared Function SORTMETHODCODEVALUES_GetDescription(id As InteractionCategoryAddFormData.SORTMETHODCODEVALUES) As String
         Select Case id
            Case InteractionCategoryAddFormData.SORTMETHODCODEVALUES.Alpha
               Return "Alpha"
            Case InteractionCategoryAddFormData.SORTMETHODCODEVALUES.UserDefined
               Return "User-Defined"
            ' An integer cast to the enum outside 0 or 1 yields an empty string here rather than
            ' an exception, unlike GetId.
            Case Else
               Return String.Empty
         End Select
      End Function
   End Class
End Namespace
