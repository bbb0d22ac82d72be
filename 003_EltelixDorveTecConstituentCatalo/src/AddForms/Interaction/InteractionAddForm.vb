Option Strict On
Option Explicit On
Option Infer Off

Namespace AddForms.Interaction
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class InteractionAddForm
		
		Private Sub New()
			MyBase.New()
		End Sub
		
		Private Shared ReadOnly _specId As System.Guid
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return InteractionAddForm._specId
			End Get
		End Property
		
		''' <summary>
		''' The request is tied to this form's SpecId. LoadData sets the context record after this.
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, InteractionAddForm._specId)
		End Function
		
		''' <summary>
		''' Loads the data for new instance of a form-specific add form data object.
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As InteractionAddFormData
			Dim loadRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = InteractionAddForm.CreateLoadRequest(provider)
			' contextRecordId is placed on the request as given, with no checks.
			loadRequest.ContextRecordID = contextRecordId
			Return InteractionAddForm.LoadData(provider, loadRequest)
		End Function
		
		''' <summary>
		''' Convenience method that loads the data for this form-specific form.
		''' </summary>
		''' <param name="provider"></param>
		''' <param name="request"></param>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As InteractionAddFormData
			' The service call and the conversion into InteractionAddFormData both happen in
			' GetFormData.
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of InteractionAddFormData)(provider, request)
		End Function
		
	End Class
	
End Namespace
