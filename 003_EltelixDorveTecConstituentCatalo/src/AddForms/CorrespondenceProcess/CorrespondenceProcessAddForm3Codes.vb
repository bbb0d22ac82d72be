' Maps the exclusion date type choices between their display text and their enum values. The list
' gives the texts in display order, GetId turns a chosen text back into its enum value, and
' GetDescription does the reverse, so each text from the list round-trips through both.
Option Strict On
Option Explicit On
Option Infer Off

Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.CorrespondenceProcess


	Public NotInheritable Class CorrespondenceProcessAddForm3Codes
	  Private Sub New()
	  End Sub

      Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetList() As String()
		Return New String() { _
				"Today", _
				"<Specific date>" _
			}
	  End Function

      Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetId(ByVal description As String) As CorrespondenceProcessAddForm3Data.EXCLUSIONDATETYPECODEVALUES
        ' Only the two exact texts from the list are accepted; any other text throws
        ' ArgumentOutOfRangeException.
        Select Case description

          Case "Today"
            Return CorrespondenceProcessAddForm3Data.EXCLUSIONDATETYPECODEVALUES.Today
          Case "<Specific date>"
            Return CorrespondenceProcessAddForm3Data.EXCLUSIONDATETYPECODEVALUES.Specific_Date
          Case Else
            Throw New ArgumentOutOfRangeException("description")
        End Select

      End Function

      Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetDescription(ByVal id As CorrespondenceProcessAddForm3Data.EXCLUSIONDATETYPECODEVALUES) As String
        Select Case id

          Case CorrespondenceProcessAddForm3Data.EXCLUSIONDATETYPECODEVALUES.Today
            Return "Today"

          Case CorrespondenceProcessAddForm3Data.EXCLUSIONDATETYPECODEVALUES.Specific_Date
            Return "<Specific date>"

          ' An undefined enum value yields an empty string rather than an exception, unlike GetId.
          Case Else
            Return String.Empty
        End Select

      End Function

	End Class
End Namespace
