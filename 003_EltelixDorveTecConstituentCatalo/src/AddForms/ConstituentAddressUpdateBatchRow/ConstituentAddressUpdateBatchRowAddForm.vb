Option Strict On
Option Explicit On
Option Infer Off

Imports System.CodeDom.Compiler

Namespace AddForms.ConstituentAddressUpdateBatchRow

	''' <summary>
	''' This class is used for loading ConstituentAddressUpdateBatchRowAddFormData information for a new
	''' or draft instance of this form.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowAddForm

		''' <summary>
		''' Identifies this add form to the web service. ConstituentAddressUpdateBatchRowAddFormData
		''' returns the same value as its DataFormInstanceID, so the two stay tied to one form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{4f8a37ae-5cb3-453e-8b1e-d331974b1b73}")
		''' <summary>
		''' Only shared members are used, so no instances are created.
		''' </summary>
		Private Sub New()
		End Sub
		''' <summary>
		''' Returns the ID of this form.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates a data form load request object for this form type. This can be passed to either the
		''' WEB API DataFormSerivces.GetFormData method, or the 
		''' WebServiceProvider.LoadDataForm[Of ConstituentAddressUpdateBatchRowAddFormData] method.
		''' </summary>
		Public Shared Function CreateLoadRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Builds a fresh request for this form, sets the context record the new row is added
		''' under, and loads with it.
		''' </summary>
		Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentAddressUpdateBatchRowAddFormData
			Dim lr As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			lr.ContextRecordID = contextRecordId
			Return LoadData(provider, lr)
		End Function

		''' <summary>
		''' Takes a request the caller has already set up.
		''' </summary>
		Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentAddressUpdateBatchRowAddFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentAddressUpdateBatchRowAddFormData)(provider, request)
		End Function

	End Class


End Namespace
