' Maps the account type and EFT status of ConstituentFinancialAccountEditForm3Data between their
' numeric enum values and the text a user sees. For each field one shared method lists the texts,
' one turns text into a value and one turns a value into text. Entries are listed in enum order,
' so position 0 is value 0 and so on. There is no state and no instance.
Namespace EditForms.ConstituentFinancialAccount

  Public NotInheritable Class ConstituentFinancialAccountEditForm3Codes

    ''' <summary>
    ''' Private, so callers use only the shared members.
    ''' </summary>
    Private Sub New()
      MyBase.New()
    End Sub

    Public Shared Function ACCOUNTTYPEVALUES_GetList() As String()
      Return New String() {"Checking", "Savings"}
    End Function

    ''' <summary>
    ''' Only the listed texts match. Anything else, Nothing included, throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Function ACCOUNTTYPEVALUES_GetId(ByVal description As String) As ConstituentFinancialAccountEditForm3Data.ACCOUNTTYPEVALUES
      Select Case description
        Case "Checking"
          Return ConstituentFinancialAccountEditForm3Data.ACCOUNTTYPEVALUES.Checking
        Case "Savings"
          Return ConstituentFinancialAccountEditForm3Data.ACCOUNTTYPEVALUES.Savings
        Case Else
          Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function

    ''' <summary>
    ''' Reverses ACCOUNTTYPEVALUES_GetId. An undefined number, for example 5 cast from loaded data,
    ''' returns an empty string instead of throwing.
    ''' </summary>
    Public Shared Function ACCOUNTTYPEVALUES_GetDescription(ByVal id As ConstituentFinancialAccountEditForm3Data.ACCOUNTTYPEVALUES) As String
      Select Case id
        Case ConstituentFinancialAccountEditForm3Data.ACCOUNTTYPEVALUES.Checking
          Return "Checking"
        Case ConstituentFinancialAccountEditForm3Data.ACCOUNTTYPEVALUES.Savings
          Return "Savings"
        Case Else
          Return String.Empty
      End Select
    End Function

    Public Shared Function EFTSTATUSCODEVALUES_GetList() As String()
      ' Position matches value: "Inactive" at index 3 is Inactive = 3.
      Return New String() {"Prenotify", "In process", "EFT", "Inactive"}
    End Function

    Public Shared Function EFTSTATUSCODEVALUES_GetId(ByVal description As String) As ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES
      Select Case description
        Case "Prenotify"
          Return ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES.Prenotify
        ' The text "In process" pairs with member In_Process; this pairing must match
        ' EFTSTATUSCODEVALUES_GetDescription.
        Case "In process"
          Return ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES.In_Process
        Case "EFT"
          Return ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES.EFT
        Case "Inactive"
          Return ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES.Inactive
        Case Else
          Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function

    Public Shared Function EFTSTATUSCODEVALUES_GetDescription(ByVal id As ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES) As String
      Select Case id
        Case ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES.Prenotify
          Return "Prenotify"
        Case ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES.In_Process
          Return "In process"
        Case ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES.EFT
          Return "EFT"
        Case ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES.Inactive
          Return "Inactive"
        Case Else
          Return String.Empty
      End Select
    End Function

  End Class

End Namespace
