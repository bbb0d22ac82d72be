''' <summary>
''' Turns one data list row, given as an array of string values, into a caller-chosen T.
''' </summary>
Public Delegate Function DataListRowFactoryDelegate(Of T)(ByVal rowValues As String()) As T
