' Converts between the display strings of two AutoMatchConfigurationEditDataFormData enumerations
' and their members. LEFTPOSTCODECOUNTVALUES covers the nine descriptions "1" to "9", and
' OVERALLMATCHTHRESHOLDVALUES covers "Low", "Medium", "High" and "Exact". For each enumeration,
' GetList gives the descriptions in order, GetId turns a description into its member, and
' GetDescription turns a member back into its description. The class has only shared functions and
' a private constructor.
Namespace EditForms.ConstituentDuplicateSearchSettings
	Public NotInheritable Class AutoMatchConfigurationEditDataFormCodes

		Private Sub New()
		End Sub

		''' <summary>
		''' Gives the nine descriptions in ascending order. Each one is accepted by
		''' LEFTPOSTCODECOUNTVALUES_GetId, so a value chosen from this list always converts.
		''' </summary>
		Public Shared Function LEFTPOSTCODECOUNTVALUES_GetList() As String()
			' In VB the array size is an upper bound, so String(8) holds nine elements, indexes 0
			' to 8.
			Return New String(8) {"1", "2", "3", "4", "5", "6", "7", "8", "9"}
		End Function

		''' <summary>
		''' Accepts only the exact strings "1" to "9". For example, "4" returns member _4, and
		''' passing that member to LEFTPOSTCODECOUNTVALUES_GetDescription gives "4" back.
		''' </summary>
		Public Shared Function LEFTPOSTCODECOUNTVALUES_GetId(ByVal description As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES
			Select Case description
				Case "1"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._1
				Case "2"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._2
				Case "3"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._3
				Case "4"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._4
				Case "5"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._5
				Case "6"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._6
				Case "7"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._7
				Case "8"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._8
				Case "9"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._9
				' VB string comparison treats Nothing as an empty string, so Nothing, "", "10" or
				' " 1" all land here instead of matching a case.
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		''' <summary>
		''' The inverse of LEFTPOSTCODECOUNTVALUES_GetId for the nine named members.
		''' </summary>
		Public Shared Function LEFTPOSTCODECOUNTVALUES_GetDescription(ByVal id As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES) As String
			Select Case id
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._1
					Return "1"
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._2
					Return "2"
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._3
					Return "3"
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._4
					Return "4"
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._5
					Return "5"
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._6
					Return "6"
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._7
					Return "7"
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._8
					Return "8"
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES._9
					Return "9"
				' An enum variable can hold an integer that has no named member. Such a value
				' gives an empty description here, while GetId throws on a description it does not
				' know.
				Case Else
					Return String.Empty
			End Select
		End Function

		''' <summary>
		''' Lists the four threshold descriptions in the order Low, Medium, High, Exact. Each entry
		''' is a case in OVERALLMATCHTHRESHOLDVALUES_GetId.
		''' </summary>
		Public Shared Function OVERALLMATCHTHRESHOLDVALUES_GetList() As String()
			' String(3) sets the upper bound, so the array has four elements.
			Return New String(3) {"Low", "Medium", "High", "Exact"}
		End Function

		''' <summary>
		''' Maps each of the four descriptions to the member with the same name, for example "High"
		''' to OVERALLMATCHTHRESHOLDVALUES.High.
		''' </summary>
		Public Shared Function OVERALLMATCHTHRESHOLDVALUES_GetId(ByVal description As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.OVERALLMATCHTHRESHOLDVALUES
			Select Case description
				Case "Low"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.OVERALLMATCHTHRESHOLDVALUES.Low
				Case "Medium"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.OVERALLMATCHTHRESHOLDVALUES.Medium
				Case "High"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.OVERALLMATCHTHRESHOLDVALUES.High
				Case "Exact"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.OVERALLMATCHTHRESHOLDVALUES.Exact
				' Any other text, including Nothing or an empty string, fails here with the
				' parameter name "description" and does not fall back to a default level.
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		''' <summary>
		''' Reverses OVERALLMATCHTHRESHOLDVALUES_GetId, so a round trip through both functions
		''' returns the original description for every listed member.
		''' </summary>
		Public Shared Function OVERALLMATCHTHRESHOLDVALUES_GetDescription(ByVal id As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.OVERALLMATCHTHRESHOLDVALUES) As String
			Select Case id
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.OVERALLMATCHTHRESHOLDVALUES.Low
					Return "Low"
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.OVERALLMATCHTHRESHOLDVALUES.Medium
					Return "Medium"
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.OVERALLMATCHTHRESHOLDVALUES.High
					Return "High"
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataFormData.OVERALLMATCHTHRESHOLDVALUES.Exact
					Return "Exact"
				' An integer cast to the enum without a named member returns an empty string here
				' instead of raising an exception.
				Case Else
					Return String.Empty
			End Select
		End Function
	End Class
End Namespace
