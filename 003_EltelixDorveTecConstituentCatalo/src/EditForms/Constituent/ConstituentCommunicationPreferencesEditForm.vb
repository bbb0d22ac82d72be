Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebApiClient
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace EditForms.Constituent
''' <summary>
''' Shared-only entry point for loading the constituent communication preferences form. Every
''' request it creates is keyed by SpecId.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentCommunicationPreferencesEditForm

	''' <summary>
	''' The unique ID that identifies this reference. 
	''' </summary>
	Private Shared ReadOnly _specId As Guid = New Guid("f574caa9-723f-46c6-98b1-2ed88acd24ad")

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
		' Only SpecId is placed on the request here. The caller supplies RecordID before sending.
		Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Calls the server to load the form data for the given constituent id.
	''' </summary>
	''' <param name="provider">The web service provider.</param>
	''' <param name="recordID">The record id.</param>
	''' <returns>The load reply or nothing if an error occured.</returns>
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentCommunicationPreferencesEditFormData
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
		' Set after the request is built and before the call, so the server loads this record.
		request.RecordID = recordID
		Return LoadData(provider, request)
	End Function

	''' <summary>
	''' Calls the server to load the form data using the form load request.
	''' </summary>
	''' <param name="provider">The web service provider.</param>
	''' <param name="request">The form load request.</param>
	''' <returns>The load reply or nothing if an error occured.</returns>
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentCommunicationPreferencesEditFormData
		' The result is typed by the data class, whose DataFormInstanceID must match this SpecId.
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentCommunicationPreferencesEditFormData)(provider, request)
	End Function

#End Region

End Class
End Namespace
