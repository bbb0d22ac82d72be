''' <summary>
''' Two inclusion choices: None and Default equal IncludeActiveAndInactive (0), and ActiveOnly and
''' ExcludeInactive equal IncludeActiveOnly (1).
''' </summary>
Public Enum CodeTableEntryIncludeOption

  IncludeActiveAndInactive

  IncludeActiveOnly

  None = IncludeActiveAndInactive

  [Default] = IncludeActiveAndInactive

  ActiveOnly = IncludeActiveOnly

  ExcludeInactive = IncludeActiveOnly

End Enum
