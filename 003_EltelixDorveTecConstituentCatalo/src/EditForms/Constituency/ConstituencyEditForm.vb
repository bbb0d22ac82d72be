Namespace EditForms.Constituency
''' <summary>
''' Shared-only access to the constituency edit form. Its load requests carry SpecId.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituencyEditForm

	''' <summary>
	''' The unique ID that identifies this reference. 
	''' </summary>
	Private Shared ReadOnly _specId As Guid = New Guid("8c7b2c96-592d-47c2-bb32-e1b49d1a5f48")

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
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As ConstituencyEditFormData
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
		' RecordID is set after creation so the server loads this record.
		request.RecordID = recordID
		Return LoadData(provider, request)
	End Function

	''' <summary>
	''' Calls the server to load the form data using the form load request.
	''' </summary>
	''' <param name="provider">The web service provider.</param>
	''' <param name="request">The form load request.</param>
	''' <returns>The load reply or nothing if an error occured.</returns>
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituencyEditFormData
		' ConstituencyEditFormData returns this SpecId from DataFormInstanceID, so the pair must
		' reference the same form.
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituencyEditFormData)(provider, request)
	End Function

#End Region

End Class
End Namespace
