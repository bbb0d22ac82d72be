' Converts between display texts and enum values for two salutation option lists, and loads this
' form's data through the web API. The codes class pairs each list's GetList, GetId and
' GetDescription so that a chosen text can become an enum value and back again. The form class
' builds a load request from the provider and its SpecId, then fetches and casts the data to
' CorrespondenceProcessAddForm2Data.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.CorrespondenceProcess
	
	Public NotInheritable Class CorrespondenceProcessAddForm2Codes
		
		''' <summary>
		''' A private constructor with only Shared members means this class is never instantiated.
		''' </summary>
		Private Sub New()
		End Sub
		
		''' <summary>
		''' Builds a new array on each call, so a caller that changes it does not affect later
		''' calls.
		''' </summary>
		Public Shared Function ORGSALUTATIONCODEVALUES_GetList() As String()
			Return New String() { _
				"Use organization's name", _
				"Use organization's contact", _
				"Use other name"}
		End Function
		
		''' <summary>
		''' Only the exact three texts of the organization list are accepted; any other string,
		''' including Nothing, throws ArgumentOutOfRangeException.
		''' </summary>
		Public Shared Function ORGSALUTATIONCODEVALUES_GetId(ByVal description As String) As CorrespondenceProcessAddForm2Data.ORGSALUTATIONCODEVALUES
			Select Case description
				Case "Use organization's name"
					Return CorrespondenceProcessAddForm2Data.ORGSALUTATIONCODEVALUES.Use_OrganizationS_Name
				Case "Use organization's contact"
					Return CorrespondenceProcessAddForm2Data.ORGSALUTATIONCODEVALUES.Use_OrganizationS_Contact
				Case "Use other name"
					Return CorrespondenceProcessAddForm2Data.ORGSALUTATIONCODEVALUES.Use_Other_Name
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		''' <summary>
		''' Unlike GetId this does not throw: an enum value outside the three cases returns
		''' String.Empty, which GetId would then reject.
		''' </summary>
		Public Shared Function ORGSALUTATIONCODEVALUES_GetDescription(ByVal id As CorrespondenceProcessAddForm2Data.ORGSALUTATIONCODEVALUES) As String
			Select Case id
				Case CorrespondenceProcessAddForm2Data.ORGSALUTATIONCODEVALUES.Use_OrganizationS_Name
					Return "Use organization's name"
				Case CorrespondenceProcessAddForm2Data.ORGSALUTATIONCODEVALUES.Use_OrganizationS_Contact
					Return "Use organization's contact"
				Case CorrespondenceProcessAddForm2Data.ORGSALUTATIONCODEVALUES.Use_Other_Name
					Return "Use other name"
				Case Else
					Return String.Empty
			End Select
		End Function
		
		''' <summary>
		''' The contact list has two entries and omits "Use organization's contact".
		''' </summary>
		Public Shared Function CONTACTSALUTATIONOPTIONCODEVALUES_GetList() As String()
			Return New String() { _
				"Use organization's name", _
				"Use other name"}
		End Function
		
		''' <summary>
		''' For example, "Use organization's contact" maps to a value in the organization enum but
		''' reaches Case Else here and throws.
		''' </summary>
		Public Shared Function CONTACTSALUTATIONOPTIONCODEVALUES_GetId(ByVal description As String) As CorrespondenceProcessAddForm2Data.CONTACTSALUTATIONOPTIONCODEVALUES
			Select Case description
				Case "Use organization's name"
					Return CorrespondenceProcessAddForm2Data.CONTACTSALUTATIONOPTIONCODEVALUES.Use_OrganizationS_Name
				Case "Use other name"
					Return CorrespondenceProcessAddForm2Data.CONTACTSALUTATIONOPTIONCODEVALUES.Use_Other_Name
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		Public Shared Function CONTACTSALUTATIONOPTIONCODEVALUES_GetDescription(ByVal id As CorrespondenceProcessAddForm2Data.CONTACTSALUTATIONOPTIONCODEVALUES) As String
			Select Case id
				Case CorrespondenceProcessAddForm2Data.CONTACTSALUTATIONOPTIONCODEVALUES.Use_OrganizationS_Name
					Return "Use organization's name"
				Case CorrespondenceProcessAddForm2Data.CONTACTSALUTATIONOPTIONCODEVALUES.Use_Other_Name
					Return "Use other name"
				Case Else
					Return String.Empty
			End Select
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class CorrespondenceProcessAddForm2
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Private Shared ReadOnly _specId As Guid
		
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Convenience overload that builds the default request and delegates to the two-argument
		''' LoadData.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As CorrespondenceProcessAddForm2Data
			Dim req As DataFormLoadRequest = CreateLoadRequest(provider)
			Return LoadData(provider, req)
		End Function
		
		''' <summary>
		''' Accepts a caller-built request so it can be adjusted before the fetch; the generic
		''' result is cast to the form's data type.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As CorrespondenceProcessAddForm2Data
			Return CType(Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of CorrespondenceProcessAddForm2Data)(provider, request),CorrespondenceProcessAddForm2Data)
		End Function
	End Class
	
End Namespace
