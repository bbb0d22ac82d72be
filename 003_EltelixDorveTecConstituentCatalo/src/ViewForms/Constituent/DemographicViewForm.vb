Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Constituent
	
	''' <summary>
	''' Loads a demographic view form's data through the web service. Callers either pass a record
	''' ID, which is validated and set on a fresh load request, or build the request with
	''' CreateRequest and pass it to the second LoadData. Both paths end in
	''' DataFormServices.GetFormData typed as DemographicViewFormData.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class DemographicViewForm
		
		''' <summary>
		''' A private constructor means the class is used only through its shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As DemographicViewFormData
			Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = DemographicViewForm.CreateRequest(provider)
			' The ID is validated before a request is built, so an invalid ID fails before any
			' request exists.
			request.RecordID = recordId
			Return DemographicViewForm.LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As DemographicViewFormData
			Return DataFormServices.GetFormData(Of DemographicViewFormData)(provider, request)
		End Function
		
		''' <summary>
		''' CreateRequest and SpecId both read this value, so every request built here carries the
		''' same spec ID.
		''' </summary>
		Private Shared ReadOnly _specId As Guid 
		
	End Class 
	
End Namespace
