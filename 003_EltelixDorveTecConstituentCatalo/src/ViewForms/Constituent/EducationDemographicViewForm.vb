' Static entry point for the education demographic view form. It builds load requests for its
' SpecId and returns the results as EducationDemographicViewFormData.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Constituent
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class EducationDemographicViewForm
		
		''' <summary>
		''' Private constructor: the class is used only through its shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Returns a request for this form that callers may adjust before passing it to LoadData.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Validates the ID, builds a request with RecordID set, and hands it to the request
		''' overload.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EducationDemographicViewFormData
			Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = EducationDemographicViewForm.CreateRequest(provider)
			request.RecordID = recordId
			Return EducationDemographicViewForm.LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As EducationDemographicViewFormData
			Return DataFormServices.GetFormData(Of EducationDemographicViewFormData)(provider, request)
		End Function
		
		Private Shared ReadOnly _specId As Guid 
		
	End Class 
	
End Namespace
