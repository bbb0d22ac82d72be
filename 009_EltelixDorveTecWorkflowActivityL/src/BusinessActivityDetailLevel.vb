Imports System.Activities

''' <summary>
''' Specify the high-level level of detail that should be persisted based upon
''' well-known levels of specifity needed by business activities.
''' </summary>
Public Enum BusinessActivityDetailLevel
  ''' <summary>Persist all level-of-detail signals.</summary>
  High
  ''' <summary>Persist all higher-level items and eat all items requested to be lower-level.</summary>
  Medium
  ''' <summary>Persist all higher-level and user-requested low-level signals.</summary>
  Low
End Enum
