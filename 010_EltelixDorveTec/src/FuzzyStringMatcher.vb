' Finds strings that are close to a target using an edit distance that counts single-character
' insertions, deletions, substitutions and swaps of adjacent characters. StringsAreSimilar
' compares the distance with a threshold, which defaults to 2. Both search methods skip null or
' empty candidates, compare upper-cased copies so that case is ignored, and return the original
' strings. FindSortedMatches also groups the hits by distance, so the nearest ones come first.
Option Strict On
Option Explicit On

Imports System.Collections.Generic

Public NotInheritable Class FuzzyStringMatcher

#Region "Class Variables"

  ''' <summary>
  ''' Allows at most two edits between strings that count as similar.
  ''' </summary>
  Private Const MatchingThresholdDefault As Integer = 2

#End Region

#Region "Constructors"

  Private Sub New()
    MyBase.New()
  End Sub

#End Region

#Region "Public Static Methods"

  Public Shared Function StringsAreSimilar(ByVal s1 As String, ByVal s2 As String) As Boolean
    Return StringsAreSimilar(s1, s2, MatchingThresholdDefault)
  End Function

  Public Shared Function StringsAreSimilar(ByVal s1 As String, ByVal s2 As String, ByVal matchingThreshold As Integer) As Boolean

    ' A null or empty argument is never similar, even when both arguments are empty.
    If String.IsNullOrEmpty(s1) OrElse String.IsNullOrEmpty(s2) Then Return False

    If CalculateDLDistance(s1, s2) <= matchingThreshold Then
      Return True
    Else
      Return False
    End If

  End Function

#End Region

#Region "Private Static Methods"

  Private Shared Function CalculateDLDistance(ByVal s1 As String, ByVal s2 As String) As Integer

    ' Create a matrix
    Dim cost As Integer
    ' The matrix holds one more row and column than the string lengths. d(i, j) is the distance
    ' between the first i characters of s1 and the first j characters of s2. Row 0 and column 0
    ' hold the cost of inserting or deleting every character.
    Dim d(s1.Length(), s2.Length()) As Int32
    'The d Array is indexed with zero but the length is not 0
    Dim i, j As Int32
    For i = 0 To s1.Length()
      d(i, 0) = i
    Next
    For j = 0 To s2.Length()
      d(0, j) = j
    Next

    ' Scan the array using the recurrance method
    For i = 1 To s1.Length()
      For j = 1 To s2.Length()
        If (s1(i - 1) = s2(j - 1)) Then
          cost = 0
        Else
          cost = 1
        End If
        d(i, j) = Math.Min(d(i - 1, j) + 1, d(i, j - 1) + 1)
        ' Together with the transposition check below, this gives "AB" against "BA" a distance of
        ' 1 instead of 2.
        d(i, j) = Math.Min(d(i, j), d(i - 1, j - 1) + cost)
        ' now take into account adjacent transpositions.
        If i > 1 AndAlso j > 1 AndAlso (s1(i - 1) = s2(j - 2)) AndAlso (s1(i - 2) = s2(j - 1)) Then d(i, j) = Math.Min(d(i, j), d(i - 2, j - 2) + cost)
      Next
    Next

    ' d(dimS1, dimS2) is now the distance 
    Return d(s1.Length(), s2.Length())

  End Function

#End Region

#Region "Public Static Methods"

  Public Shared Function FindMatches(ByVal needle As String, ByVal haystack As IEnumerable(Of String)) As String()
    Return FindMatches(needle, haystack, MatchingThresholdDefault)
  End Function

  Public Shared Function FindMatches(ByVal needle As String, ByVal haystack As IEnumerable(Of String), ByVal matchingThreshold As Integer) As String()

    Dim matches As New List(Of String)
    For Each strHay As String In haystack
      ' needle must not be Nothing: ToUpper is called on it for each non-empty candidate.
      If Not String.IsNullOrEmpty(strHay) AndAlso StringsAreSimilar(strHay.ToUpper(), needle.ToUpper(), matchingThreshold) Then matches.Add(strHay)
    Next
    Return matches.ToArray()

  End Function

#End Region

#Region "Public Shared Methods"

  Public Shared Function FindSortedMatches(ByVal needle As String, ByVal haystack As IEnumerable(Of String)) As String()
    Return FindSortedMatches(needle, haystack, MatchingThresholdDefault)
  End Function

  Public Shared Function FindSortedMatches(ByVal needle As String, ByVal haystack As IEnumerable(Of String), ByVal matchingThreshold As Integer) As String()

    ' Keys are distances and SortedList enumerates them in ascending order. Each list keeps its
    ' strings in the order the haystack supplied them.
    Dim matchesByDistance As New SortedList(Of Integer, List(Of String))
    For Each s As String In haystack
      If Not String.IsNullOrEmpty(s) Then
        Dim distance As Integer = CalculateDLDistance(s.ToUpper(), needle.ToUpper())
        If distance <= matchingThreshold Then
          If Not matchesByDistance.Keys.Contains(distance) Then matchesByDistance.Add(distance, New List(Of String))
          matchesByDistance.Item(distance).Add(s)
        End If
      End If
    Next
    Dim result As New List(Of String)
    ' For example, hits at distances 2, 0 and 1 come out as the 0 hit, then the 1 hit, then the 2
    ' hit.
    For Each l As List(Of String) In matchesByDistance.Values
      result.AddRange(l)
    Next
    Return result.ToArray()

  End Function

#End Region

End Class
