''' <summary>
''' Three integer-coded importance levels; High is 1 and Low is 2, so the numbers don't rise with
''' importance.
''' </summary>
Public Enum EmailSendToAppUserImportance As Integer
  Normal = 0
  High = 1
  Low = 2
End Enum
