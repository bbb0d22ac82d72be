Namespace EditForms.Configuration
''' <summary>
''' Maps GENDERCODE numbers to the descriptions shown in lists. GetList, GetId and GetDescription
''' must stay in step with GENDERCODEVALUES.
''' </summary>
Public NotInheritable Class FirstNamesEditDataFormCodes

	Private Sub New()
		'Private so no instances can be made. 
	End Sub


	Public Shared Function GENDERCODEVALUES_GetList() As String()

		' The index equals the enum value: list(0) "Unknown" is 0, list(1) "Male" is 1 and list(2)
		' "Female" is 2.
		Dim list(2) As String
		list(0) = "Unknown"
		list(1) = "Male"
		list(2) = "Female"
		Return list

	End Function


	Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As FirstNamesEditDataFormData.GENDERCODEVALUES


		' Only the three strings GetList returns are accepted. Any other text, Nothing included,
		' throws ArgumentOutOfRangeException.
		Select Case description

			Case "Unknown"
				Return FirstNamesEditDataFormData.GENDERCODEVALUES.Unknown
			Case "Male"
				Return FirstNamesEditDataFormData.GENDERCODEVALUES.Male
			Case "Female"
				Return FirstNamesEditDataFormData.GENDERCODEVALUES.Female

			Case Else
				Throw New ArgumentOutOfRangeException("description")

		End Select

	End Function

	Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As FirstNamesEditDataFormData.GENDERCODEVALUES) As String

		Select Case id

			Case FirstNamesEditDataFormData.GENDERCODEVALUES.Unknown
				Return "Unknown"
			Case FirstNamesEditDataFormData.GENDERCODEVALUES.Male
				Return "Male"
			Case FirstNamesEditDataFormData.GENDERCODEVALUES.Female
				Return "Female"

			Case Else
				' A value outside the enum, such as 3 cast from a stored byte, gives an empty
				' description instead of an error, unlike GetId.
				Return String.Empty

		End Select

	End Function
End Class

''' <summary>
''' Shared-only access point for loading the first names form by its SpecId.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class FirstNamesEditDataForm

	''' <summary>
	''' The unique ID that identifies this reference. 
	''' </summary>
	Private Shared ReadOnly _specId As Guid = New Guid("61edd05c-356d-480f-8f02-86b4cd70d30c")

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
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As FirstNamesEditDataFormData
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
		' Set after the request is created and before the call, so the load targets this record.
		request.RecordID = recordID
		Return LoadData(provider, request)
	End Function

	''' <summary>
	''' Calls the server to load the form data using the form load request.
	''' </summary>
	''' <param name="provider">The web service provider.</param>
	''' <param name="request">The form load request.</param>
	''' <returns>The load reply or nothing if an error occured.</returns>
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As FirstNamesEditDataFormData
		' The data object's DataFormInstanceID returns this class's SpecId, so both must refer to
		' the same form.
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of FirstNamesEditDataFormData)(provider, request)
	End Function

#End Region

End Class
End Namespace
