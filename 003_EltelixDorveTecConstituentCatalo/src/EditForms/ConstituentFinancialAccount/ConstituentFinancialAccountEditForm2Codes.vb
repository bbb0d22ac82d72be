' Converts between the display text and the numeric enum values of the account type and EFT status
' fields of ConstituentFinancialAccountEditForm2Data. Each field has three shared helpers: a text
' list for filling a picker, a text-to-value lookup and a value-to-text lookup. The list order
' follows the enum numbering, so an entry's index equals its value. The class keeps no state and
' cannot be instantiated.
Namespace EditForms.ConstituentFinancialAccount

  Public NotInheritable Class ConstituentFinancialAccountEditForm2Codes

    ''' <summary>
    ''' Private so the class is reached only through its shared members.
    ''' </summary>
    Private Sub New()
      MyBase.New()
    End Sub

    Public Shared Function ACCOUNTTYPEVALUES_GetList() As String()
      Return New String() {"Checking", "Savings"}
    End Function

    ''' <summary>
    ''' Exact matches only: any text outside the list, including Nothing, throws
    ''' ArgumentOutOfRangeException instead of falling back to a default.
    ''' </summary>
    Public Shared Function ACCOUNTTYPEVALUES_GetId(ByVal description As String) As ConstituentFinancialAccountEditForm2Data.ACCOUNTTYPEVALUES
      Select Case description
        Case "Checking"
          Return ConstituentFinancialAccountEditForm2Data.ACCOUNTTYPEVALUES.Checking
        Case "Savings"
          Return ConstituentFinancialAccountEditForm2Data.ACCOUNTTYPEVALUES.Savings
        Case Else
          Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function

    ''' <summary>
    ''' Inverse of ACCOUNTTYPEVALUES_GetId. A number with no enum member, such as 2 cast in from
    ''' stored data, yields an empty string rather than an error.
    ''' </summary>
    Public Shared Function ACCOUNTTYPEVALUES_GetDescription(ByVal id As ConstituentFinancialAccountEditForm2Data.ACCOUNTTYPEVALUES) As String
      Select Case id
        Case ConstituentFinancialAccountEditForm2Data.ACCOUNTTYPEVALUES.Checking
          Return "Checking"
        Case ConstituentFinancialAccountEditForm2Data.ACCOUNTTYPEVALUES.Savings
          Return "Savings"
        Case Else
          Return String.Empty
      End Select
    End Function

    Public Shared Function EFTSTATUSCODEVALUES_GetList() As String()
      ' Index order follows EFTSTATUSCODEVALUES, so "EFT" sits at index 2 and maps to EFT = 2.
      Return New String() {"Prenotify", "In process", "EFT", "Inactive"}
    End Function

    Public Shared Function EFTSTATUSCODEVALUES_GetId(ByVal description As String) As ConstituentFinancialAccountEditForm2Data.EFTSTATUSCODEVALUES
      Select Case description
        Case "Prenotify"
          Return ConstituentFinancialAccountEditForm2Data.EFTSTATUSCODEVALUES.Prenotify
        ' The display text has a space where the enum member has an underscore, so the two
        ' spellings must stay paired here and in EFTSTATUSCODEVALUES_GetDescription.
        Case "In process"
          Return ConstituentFinancialAccountEditForm2Data.EFTSTATUSCODEVALUES.In_Process
        Case "EFT"
          Return ConstituentFinancialAccountEditForm2Data.EFTSTATUSCODEVALUES.EFT
        Case "Inactive"
          Return ConstituentFinancialAccountEditForm2Data.EFTSTATUSCODEVALUES.Inactive
        Case Else
          Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function

    Public Shared Function EFTSTATUSCODEVALUES_GetDescription(ByVal id As ConstituentFinancialAccountEditForm2Data.EFTSTATUSCODEVALUES) As String
      Select Case id
        Case ConstituentFinancialAccountEditForm2Data.EFTSTATUSCODEVALUES.Prenotify
          Return "Prenotify"
        Case ConstituentFinancialAccountEditForm2Data.EFTSTATUSCODEVALUES.In_Process
          Return "In process"
        Case ConstituentFinancialAccountEditForm2Data.EFTSTATUSCODEVALUES.EFT
          Return "EFT"
        Case ConstituentFinancialAccountEditForm2Data.EFTSTATUSCODEVALUES.Inactive
          Return "Inactive"
        Case Else
          Return String.Empty
      End Select
    End Function

  End Class

End Namespace
