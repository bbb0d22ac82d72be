' Static entry point for loading the fundraiser-constituency add form. LoadData with a context
' record id builds a request through CreateLoadRequest, sets the id on it and hands it to the
' request overload, which asks DataFormServices for a typed FundraiserConstituencyAddFormData. The
' spec id in _specId is used both for the request and for the data object's DataFormInstanceID.
Option Strict On
Option Explicit On
Option Infer Off

Namespace AddForms.FundraiserConstituency
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class FundraiserConstituencyAddForm
		
		''' <summary>
		''' Private, so the class is reached only through its shared members.
		''' </summary>
		Private Sub New()
			MyBase.New()
		End Sub
		
		Private Shared ReadOnly _specId As System.Guid
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return FundraiserConstituencyAddForm._specId
			End Get
		End Property
		
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, FundraiserConstituencyAddForm._specId)
		End Function
		
		''' <summary>
		''' Loads the data for new instance of a form-specific add form data object.
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As FundraiserConstituencyAddFormData
			Dim loadRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = FundraiserConstituencyAddForm.CreateLoadRequest(provider)
			' The id must be set here, before loading, because the overload below sends the
			' request unchanged.
			loadRequest.ContextRecordID = contextRecordId
			Return FundraiserConstituencyAddForm.LoadData(provider, loadRequest)
		End Function
		
		''' <summary>
		''' Convenience method that loads the data for this form-specific form.
		''' </summary>
		''' <param name="provider"></param>
		''' <param name="request"></param>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As FundraiserConstituencyAddFormData
			' Callers can build their own request to set other fields before loading.
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of FundraiserConstituencyAddFormData)(provider, request)
		End Function
		
	End Class
	
End Namespace
