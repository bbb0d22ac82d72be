Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms

Namespace AddForms.Constituent
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentBatchRowCommitAddForm2
		''' <summary>
		''' All members are shared, so no instance is needed.
		''' </summary>
		Private Sub New()
			' This class is not meant to be instantiated.
		End Sub
		Private Shared ReadOnly _specId As Guid
		''' <summary>
		''' The shared constructor runs before the first use of any shared member, so _specId is set
		''' before CreateLoadRequest reads it.
		''' </summary>
		Shared Sub New()
			' This GUID selects the form on the server. Changing it sends every load request to a
			' different form.
			_specId = New Guid("3d4c2e7b-c69d-4f6f-38fb-7273ea0d8d59")
		End Sub
		''' <summary>
		'''  Defines the identity of the form on the server.
		''' </summary>
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return ConstituentBatchRowCommitAddForm2._specId
			End Get
		End Property
		''' <summary>
		'''  Creates a DataFormLoadRequest based on a this form.
		''' </summary>
		''' <param name="provider">The DorveTec web service provider.</param>
		''' <returns>A DataFormLoadRequest
		''' that can be passed to <see cref="ConstituentBatchRowCommitAddForm2.LoadData(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)"/></returns>
		''' <remarks>
		'''   Use this object to specify additional target information to retrieve instance data.
		'''   For details, see the documentation for the DataFormLoadRequest type.
		''' </remarks>
		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		''' <summary>
		'''  Load a data contract that is populated by the server.
		''' </summary>
		''' <param name="provider">The DorveTec web service provider.</param>
		''' <returns>An instance of <see cref="ConstituentBatchRowCommitAddForm2Data"/>.</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider) As ConstituentBatchRowCommitAddForm2Data
			' This overload sends a default request. Call CreateLoadRequest and the two-argument
			' overload to add target information first.
			Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			Return LoadData(provider, request)
		End Function
		''' <summary>
		'''  Load a data contract that is populated by the server.
		''' </summary>
		''' <param name="provider">The DorveTec web service provider.</param>
		''' <param name="request">Specifies information about the load.</param>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As ConstituentBatchRowCommitAddForm2Data
			' The request's form id is not checked here. The server response is read as
			' ConstituentBatchRowCommitAddForm2Data.
			Return DataFormServices.GetFormData(Of ConstituentBatchRowCommitAddForm2Data)(provider, request)
		End Function
	End Class
End Namespace
