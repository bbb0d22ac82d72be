#If CONFIG = "Debug" OrElse CONFIG = "Release" Then

Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentAddressUpdateBatchRow

	''' <summary>
	''' Shared entry points for loading the address validation form used by address update batch
	''' rows.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentAddressUpdateBatchAddressValidationEditDataForm

		''' <summary>
		''' Only shared members are used, so instances are never created.
		''' </summary>
		Private Sub New()
			' Prevent instantiation.
		End Sub

		''' <summary>
		''' This ID picks which form the server loads. Changing it loads a different form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("2af77238-7bf1-467f-bb5d-bce6cb31c8ae")

		''' <summary>	
		''' Gets the Data Form ID for this form.	
		''' </summary>	
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>	
		''' Creates a <b>DataFormLoadRequest</b> to be used in loading this form.	
		''' </summary>	
		''' <param name="provider"></param>	
		''' <returns></returns>	
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>		
		''' Load the form data using the specified record ID. 		
		''' </summary>		
		''' <param name="provider">An <see cref="DorveTecWebServiceProvider"/> object.</param>		
		''' <param name="recordID">A string.</param>		
		''' <returns>A <b>ConstituentAddressUpdateBatchAddressValidationEditDataFormData</b> object.</returns>		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider,
		ByVal recordID As String) As ConstituentAddressUpdateBatchAddressValidationEditDataFormData
			' A fresh request is built for each call, so the record ID never carries over between
			' loads.
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		''' <summary>		
		''' Load the form data using the specified request. 		
		''' </summary>		
		''' <param name="provider">An <see cref="DorveTecWebServiceProvider"/> object.</param>		
		''' <param name="request">A <b>DataFormLoadRequest</b> object.</param>		
		''' <returns>A <b>ConstituentAddressUpdateBatchAddressValidationEditDataFormData</b> object.</returns>		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider,
		ByVal request As DataFormLoadRequest) As ConstituentAddressUpdateBatchAddressValidationEditDataFormData
			' Use this overload when the request needs more than a record ID.
			Return DataFormServices.GetFormData(Of ConstituentAddressUpdateBatchAddressValidationEditDataFormData)(provider, request)
		End Function

	End Class

End Namespace

#End If
