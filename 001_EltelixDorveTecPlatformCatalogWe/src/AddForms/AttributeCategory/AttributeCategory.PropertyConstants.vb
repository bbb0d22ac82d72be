' Translates between the data type codes of the attribute category add form and their display
' text. GetList returns the ten descriptions, GetId turns a description back into its code, and
' GetDescription turns a code into its description. Any text from GetList therefore round-trips
' through GetId and GetDescription to the same string.
Namespace AddForms.AttributeCategory
  Public NotInheritable Class AttributeCategoryAddFormCodes
    ''' <summary>
    ''' Has only shared members; the private constructor prevents instances.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' The position of each entry equals its enum value, so index 4 holds "Yes/No" for YesNo (4)
    ''' and index 5 holds "Code table" for Code_Table (5).
    ''' </summary>
    Public Shared Function DATATYPECODEVALUES_GetList() As String()
      Return New String() { _
        "Text", _
        "Number", _
        "Date", _
        "Currency", _
        "Yes/No", _
        "Code table", _
        "Constituent record", _
        "Fuzzy date", _
        "Time", _
        "Memo" _
      }
    End Function
    ''' <summary>
    ''' Only the exact descriptions from GetList match, so "Yes/No" gives YesNo while "YesNo" falls
    ''' through to the exception.
    ''' </summary>
    Public Shared Function DATATYPECODEVALUES_GetId(description As String) As AttributeCategoryAddFormData.DATATYPECODEVALUES
      Select Case description
        Case "Text" : Return AttributeCategoryAddFormData.DATATYPECODEVALUES.Text
        Case "Number" : Return AttributeCategoryAddFormData.DATATYPECODEVALUES.Number
        Case "Date" : Return AttributeCategoryAddFormData.DATATYPECODEVALUES.Date
        Case "Currency" : Return AttributeCategoryAddFormData.DATATYPECODEVALUES.Currency
        Case "Yes/No" : Return AttributeCategoryAddFormData.DATATYPECODEVALUES.YesNo
        Case "Code table" : Return AttributeCategoryAddFormData.DATATYPECODEVALUES.Code_Table
        Case "Constituent record" : Return AttributeCategoryAddFormData.DATATYPECODEVALUES.Constituent_Record
        Case "Fuzzy date" : Return AttributeCategoryAddFormData.DATATYPECODEVALUES.Fuzzy_Date
        Case "Time" : Return AttributeCategoryAddFormData.DATATYPECODEVALUES.Time
        Case "Memo" : Return AttributeCategoryAddFormData.DATATYPECODEVALUES.Memo
        Case Else
          Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function
    ''' <summary>
    ''' A value outside the ten members, such as a Byte 12 cast to the enum, returns an empty
    ''' string; GetId throws on unknown input instead.
    ''' </summary>
    Public Shared Function DATATYPECODEVALUES_GetDescription(id As AttributeCategoryAddFormData.DATATYPECODEVALUES) As String
      Select Case id
        Case AttributeCategoryAddFormData.DATATYPECODEVALUES.Text : Return "Text"
        Case AttributeCategoryAddFormData.DATATYPECODEVALUES.Number : Return "Number"
        Case AttributeCategoryAddFormData.DATATYPECODEVALUES.Date : Return "Date"
        Case AttributeCategoryAddFormData.DATATYPECODEVALUES.Currency : Return "Currency"
        Case AttributeCategoryAddFormData.DATATYPECODEVALUES.YesNo : Return "Yes/No"
        Case AttributeCategoryAddFormData.DATATYPECODEVALUES.Code_Table : Return "Code table"
        Case AttributeCategoryAddFormData.DATATYPECODEVALUES.Constituent_Record : Return "Constituent record"
        Case AttributeCategoryAddFormData.DATATYPECODEVALUES.Fuzzy_Date : Return "Fuzzy date"
        Case AttributeCategoryAddFormData.DATATYPECODEVALUES.Time : Return "Time"
        Case AttributeCategoryAddFormData.DATATYPECODEVALUES.Memo : Return "Memo"
        Case Else
          Return String.Empty
      End Select
    End Function
  End Class
End Namespace
