Option Strict On
Option Explicit On
Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Xml
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPIHelper
Imports System.Xml.Serialization

Namespace AddForms.Configuration
	
	''' <summary>
	'''  Enumerations for use with the FirstNamesAddDataForm WebDataForm spec and utility functions for converting id&lt;->description
	''' </summary>
	Public NotInheritable Class FirstNamesAddDataFormCodes
		
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		'''  Return a list of GENDERCODEVALUES descriptions
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetList() As String()
			' The order matches the enum values Unknown = 0, Male = 1, Female = 2, so each index
			' equals its numeric id.
			Dim premadeResult(2) As String
			premadeResult(0) = "Unknown"
			premadeResult(1) = "Male"
			premadeResult(2) = "Female"
			Return premadeResult
		End Function
		
		''' <summary>
		'''  Return a GENDERCODEVALUES id from a description. Throws ArgumentOutOfRangeException on no match.
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As FirstNamesAddDataFormData.GENDERCODEVALUES
			' Only the exact texts from GENDERCODEVALUES_GetList match. Nothing, an empty string
			' or any other text falls through to the throw.
			Select Case description
				Case "Unknown"
					Return FirstNamesAddDataFormData.GENDERCODEVALUES.Unknown
				Case "Male"
					Return FirstNamesAddDataFormData.GENDERCODEVALUES.Male
				Case "Female"
					Return FirstNamesAddDataFormData.GENDERCODEVALUES.Female
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		''' <summary>
		'''  Return a GENDERCODEVALUES description from an id
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As FirstNamesAddDataFormData.GENDERCODEVALUES) As String
			' Unlike GetId, this does not throw. An id outside 0 to 2, such as a cast wire byte of
			' 5, returns an empty string.
			Select Case id
				Case FirstNamesAddDataFormData.GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case FirstNamesAddDataFormData.GENDERCODEVALUES.Male
					Return "Male"
				Case FirstNamesAddDataFormData.GENDERCODEVALUES.Female
					Return "Female"
				Case Else
					Return String.Empty
			End Select
		End Function
	End Class
End Namespace
