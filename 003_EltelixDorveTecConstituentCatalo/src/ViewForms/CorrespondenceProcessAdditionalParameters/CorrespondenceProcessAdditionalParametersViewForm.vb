Option Strict On
Option Explicit On 
Imports Eltelix.DorveTec.WebAPI


Namespace ViewForms.CorrespondenceProcessAdditionalParameters
	
	''' <summary>
	''' Provides the loading mechanisms and handles transmission of WebAPI calls.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _  
	Public NotInheritable Class CorrespondenceProcessAdditionalParametersViewForm
		
		''' <summary>
		''' All members are Shared, and the private constructor prevents creating instances.
		''' </summary>
		Private Sub New()
		End Sub
		
		#Region "Public Static Properties"
		''' <summary>
		''' Gets the unique ID for this View/Edit Form.
		''' </summary>
		''' <remarks>
		''' This unique ID identifies the Data Form used to populate the contents of this View/Edit Form.
		''' </remarks>
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return CorrespondenceProcessAdditionalParametersViewForm._specId
			End Get
		End Property
		
		#End Region ' Public Static Properties
		
		#Region "Private Static Readonly"
		
		''' <summary>
		''' Fixed ID of the server data form this class loads. Changing it makes every request
		''' target a different form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{4a6ee814-dc42-4a61-8d17-86322a132a5c}")
		
		#End Region ' Private Static Readonly

		
		#Region "Public Static Methods"
		
		''' <summary>
		''' Creates a new data form load request.
		''' </summary>
		''' <param name="provider">An instance of DorveTecWebServiceProvider that manages WebAPI calls.</param>
		Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Requests a load of the data form and processes the load.
		''' </summary>
		''' <param name="provider">An instance of DorveTecWebServiceProvider that manages WebAPI calls.</param>
		''' <param name="recordId">The record ID to load into the form.</param>
		''' <returns>CorrespondenceProcessAdditionalParametersViewFormData object filled with data loaded from the request.</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As CorrespondenceProcessAdditionalParametersViewFormData
			' Checks the record ID before any request is built, so an invalid ID fails without a
			' service call.
			DataFormServices.ValidateRecordId(recordId)
			
			' Each call builds a new request, so setting RecordID never affects another caller's
			' request.
			Dim request As ServiceProxy.DataFormLoadRequest = CorrespondenceProcessAdditionalParametersViewForm.CreateRequest(provider)
			request.RecordID = recordId

			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Requests a load of the data form and processes the load.
		''' </summary>
		''' <param name="provider">An instance of DorveTecWebServiceProvider that manages WebAPI calls.</param>
		''' <param name="request"></param>
		''' <returns>CorrespondenceProcessAdditionalParametersViewFormData object filled with data loaded from the request.</returns>
		''' <remarks>
		''' This is an advanced method that allows you to customize the request object before
		''' making the request. For example, you can set query based path options as follows:
		''' <code>
		''' 	Dim request As ServiceProxy.DataFormLoadRequest = CorrespondenceProcessAdditionalParametersViewForm.CreateRequest(provider)
		''' 	request.QueryBasedPathOptions = New String(){"myQueryBasedPathOption1", "myQueryBasedPathOption2"}
		''' 	Dim form As CorrespondenceProcessAdditionalParametersViewFormData = CorrespondenceProcessAdditionalParametersViewForm.LoadData(provider, request)
		''' </code>
		''' </remarks>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As CorrespondenceProcessAdditionalParametersViewFormData
			
			' The type argument decides which data class the reply is filled into. Any options set
			' on the request beforehand are sent unchanged.
			Return DataFormServices.GetFormData(Of CorrespondenceProcessAdditionalParametersViewFormData)(provider, request)
		End Function
		
		#End Region ' Public Static Methods
		
	End Class ' CorrespondenceProcessAdditionalParametersViewForm
	
End Namespace ' Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.CorrespondenceProcessAdditionalParameters
