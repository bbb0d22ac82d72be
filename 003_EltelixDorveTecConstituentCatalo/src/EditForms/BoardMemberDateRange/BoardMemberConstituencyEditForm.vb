Namespace EditForms.BoardMemberDateRange
''' <summary>
''' Shared entry point for loading the board member date range form. It is never instantiated, and
''' every call is keyed by SpecId.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BoardMemberConstituencyEditForm

	''' <summary>
	''' The unique ID that identifies this reference. 
	''' </summary>
	Private Shared ReadOnly _specId As Guid = New Guid("e7a44323-2785-429b-80f2-b629b7d049f6")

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
		' The request carries only this form's SpecId. The caller must set RecordID before sending
		' it, as LoadData does.
		Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Calls the server to load the form data for the given constituent id.
	''' </summary>
	''' <param name="provider">The web service provider.</param>
	''' <param name="recordID">The record id.</param>
	''' <returns>The load reply or nothing if an error occured.</returns>
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As BoardMemberConstituencyEditFormData
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
		' RecordID is set after the request is built and before the load call. Otherwise the
		' request goes out with whatever RecordID CreateLoadRequest left on it.
		request.RecordID = recordID
		Return LoadData(provider, request)
	End Function

	''' <summary>
	''' Calls the server to load the form data using the form load request.
	''' </summary>
	''' <param name="provider">The web service provider.</param>
	''' <param name="request">The form load request.</param>
	''' <returns>The load reply or nothing if an error occured.</returns>
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BoardMemberConstituencyEditFormData
		' The returned data object reports this same SpecId through DataFormInstanceID, so the two
		' classes must keep naming the same form.
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of BoardMemberConstituencyEditFormData)(provider, request)
	End Function

#End Region

End Class
End Namespace
