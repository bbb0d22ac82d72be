Option Strict Off

Namespace AddForms.Relationship

	''' <summary>
	''' Static entry point for the organization-to-individual add form. It only builds load requests
	''' and returns the result.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class RelationshipOrganizationToIndividualAddForm

		''' <summary>
		''' The server uses this ID to pick the form. It must differ from the group form's ID, or
		''' loads would return the wrong form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("a3a4bc7b-2b85-4156-a8bb-6a212b1d4ee6") ' Relationship Organization To Individual Add Form

		''' <summary>
		''' Private so the class is used only through its shared members.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		'''   The Data Form ID of the Add Form.
		''' </summary>
		''' <value>The Data Form ID of the Add Form.</value>
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		'''   Performs any initial setup for the Add Form and gets the inputs for the Add Form data load operation.
		''' </summary>
		''' <param name="provider"><see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider"/> reference that is used to access the web service reference.</param>
		''' <returns>The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest"/> that represents the Add Form inputs.</returns>
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		'''   Loads the Add Form.
		''' </summary>
		''' <param name="provider"><see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider"/> reference that is used to access the web service reference.</param>
		''' <param name="contextRecordId">The identifier of the record that is calling the Add Form. Typically populated in the ContextRecordID property of the current entity instance for the client.</param>
		''' <returns>An instance of the <see cref="RelationshipOrganizationToIndividualAddFormData"/>.</returns>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipOrganizationToIndividualAddFormData
			Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			' The server takes the record the new relationship hangs off from this value. It is
			' set after the request is built so the form ID is already in place.
			req.ContextRecordID = contextRecordId

			Return LoadData(provider, req)
		End Function

		''' <summary>
		'''   Loads the Add Form.
		''' </summary>
		''' <param name="provider"><see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider"/> reference that is used to access the web service reference.</param>
		''' <param name="request">The inputs for the Add Form data load operation.</param>
		''' <returns>An instance of the <see cref="RelationshipOrganizationToIndividualAddFormData"/>.</returns>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipOrganizationToIndividualAddFormData
			' The reply is turned into the type given as the type argument, so this form ID and
			' that type must belong to the same form.
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RelationshipOrganizationToIndividualAddFormData)(provider, request)
		End Function

	End Class

End Namespace
