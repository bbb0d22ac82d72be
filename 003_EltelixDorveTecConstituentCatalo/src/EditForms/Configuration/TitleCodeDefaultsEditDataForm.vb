Namespace EditForms.Configuration
''' <summary>
''' Maps title default GENDERCODE numbers to their descriptions. The list, GetId and GetDescription
''' must match GENDERCODEVALUES entry for entry.
''' </summary>
Public NotInheritable Class TitleCodeDefaultsEditDataFormCodes

	Private Sub New()
		'Private so no instances can be made. 
	End Sub


	Public Shared Function GENDERCODEVALUES_GetList() As String()

		' The position in the array is the enum value, so "Female" at index 2 matches Female = 2.
		Dim list(2) As String
		list(0) = "Unknown"
		list(1) = "Male"
		list(2) = "Female"
		Return list

	End Function


	Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As TitleCodeDefaultsEditDataFormData.GENDERCODEVALUES


		' This is an exact match on the strings GetList returns. Unlisted text or Nothing falls to
		' Case Else and throws ArgumentOutOfRangeException.
		Select Case description

			Case "Unknown"
				Return TitleCodeDefaultsEditDataFormData.GENDERCODEVALUES.Unknown
			Case "Male"
				Return TitleCodeDefaultsEditDataFormData.GENDERCODEVALUES.Male
			Case "Female"
				Return TitleCodeDefaultsEditDataFormData.GENDERCODEVALUES.Female

			Case Else
				Throw New ArgumentOutOfRangeException("description")

		End Select

	End Function

	Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As TitleCodeDefaultsEditDataFormData.GENDERCODEVALUES) As String

		Select Case id

			Case TitleCodeDefaultsEditDataFormData.GENDERCODEVALUES.Unknown
				Return "Unknown"
			Case TitleCodeDefaultsEditDataFormData.GENDERCODEVALUES.Male
				Return "Male"
			Case TitleCodeDefaultsEditDataFormData.GENDERCODEVALUES.Female
				Return "Female"

			Case Else
				' An undefined value, such as 5 cast from a byte, yields String.Empty rather than
				' throwing, so callers must handle an empty description.
				Return String.Empty

		End Select

	End Function
End Class

''' <summary>
''' Shared-only class for loading the title code defaults form. Every request it builds carries
''' SpecId.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class TitleCodeDefaultsEditDataForm

	''' <summary>
	''' The unique ID that identifies this reference. 
	''' </summary>
	Private Shared ReadOnly _specId As Guid = New Guid("d6a17dae-111f-412a-83ae-c122f27fe9ef")

	''' <summary>
	''' Constructor
	''' </summary>
	''' <remarks>
	''' Private to prevent instantiation. 
	''' </remarks>
	Private Sub New()
	End Sub

	''' <summary>
	''' The unique ID that identifies this reference. 
	''' </summary>
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property

#Region " Static Methods "

	''' <summary>
	''' Creates a request to load the form. 
	''' </summary>
	''' <param name="provider">The web service provider.</param>
	''' <returns>The load request.</returns>
	''' <remarks>
	''' This method is used by other services to preload the 
	''' form data, without having to make a separate call to 
	''' the server.
	''' </remarks>
	Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Calls the server to load the form data for the given constituent id.
	''' </summary>
	''' <param name="provider">The web service provider.</param>
	''' <param name="recordID">The record id.</param>
	''' <returns>The load reply or nothing if an error occured.</returns>
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As TitleCodeDefaultsEditDataFormData
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
		' RecordID is filled in after the request exists, so the load asks for this record.
		request.RecordID = recordID
		Return LoadData(provider, request)
	End Function

	''' <summary>
	''' Calls the server to load the form data using the form load request.
	''' </summary>
	''' <param name="provider">The web service provider.</param>
	''' <param name="request">The form load request.</param>
	''' <returns>The load reply or nothing if an error occured.</returns>
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As TitleCodeDefaultsEditDataFormData
		' The data class reports this SpecId as its DataFormInstanceID, so the two must not drift
		' apart.
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of TitleCodeDefaultsEditDataFormData)(provider, request)
	End Function

#End Region

End Class
End Namespace
