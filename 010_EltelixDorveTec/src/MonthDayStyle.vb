''' <summary>
''' Two styles numbered like FuzzyDateStyle; serialized data keeps these numbers, so they should
''' stay fixed.
''' </summary>
<Serializable()> _
Public Enum MonthDayStyle
    DisplayFormat = 0
    StorageFormat = 1
End Enum 'MonthDayStyle
