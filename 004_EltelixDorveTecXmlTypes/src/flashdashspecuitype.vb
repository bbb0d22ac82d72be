
''' <summary>
''' Names three UI kinds; None is 0, so it is the default value.
''' </summary>
Public Enum FlashDashSpecUIType
    None
    Component
    FlashFile
End Enum
