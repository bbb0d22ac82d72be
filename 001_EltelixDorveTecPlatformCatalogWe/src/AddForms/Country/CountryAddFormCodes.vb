' Maps the country choices of the country add form between display strings and
' CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES members. GetList supplies the strings for a list,
' GetId turns a chosen string back into a member, and GetDescription goes the other way.
Imports System.Collections.Generic
Imports Eltelix.DorveTec.WebAPI.AddForms
Imports Eltelix.DorveTec.WebAPI.ValidationParameters
Imports System.Xml.Serialization

Namespace AddForms.Country
	
	Public NotInheritable Class CountryAddFormCodes
		
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Returns the five names in a fixed order. Each one is accepted by
		''' VALIDATIONCOUNTRYCODEVALUES_GetId.
		''' </summary>
		Public Shared Function VALIDATIONCOUNTRYCODEVALUES_GetList() As String()
			Dim list(4) As String
			list(0) = "Australia"
			list(1) = "Canada"
			list(2) = "United Kingdom"
			list(3) = "United States"
			list(4) = "New Zealand"
			Return list
		End Function
		
		''' <summary>
		''' Only the five listed names are recognised. Any other text, Nothing included, throws
		''' ArgumentOutOfRangeException.
		''' </summary>
		Public Shared Function VALIDATIONCOUNTRYCODEVALUES_GetId(description As String) As CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES
			Select Case description
				Case "Australia"
					Return CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES.Australia
				Case "Canada"
					Return CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES.Canada
				Case "United Kingdom"
					Return CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES.United_Kingdom
				Case "United States"
					Return CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES.United_States
				Case "New Zealand"
					Return CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES.New_Zealand
				Case Else
					Throw New System.ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		''' <summary>
		''' An enum value outside the five named cases returns String.Empty instead of throwing.
		''' </summary>
		Public Shared Function VALIDATIONCOUNTRYCODEVALUES_GetDescription(id As CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES) As String
			Select Case id
				Case CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES.Australia
					Return "Australia"
				Case CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES.Canada
					Return "Canada"
				Case CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES.United_Kingdom
					Return "United Kingdom"
				Case CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES.United_States
					Return "United States"
				Case CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES.New_Zealand
					Return "New Zealand"
				Case Else
					Return String.Empty
			End Select
		End Function
	End Class
End Namespace
