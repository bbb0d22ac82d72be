#If Not NoDorveTec Then
Imports Eltelix.DorveTec
#Else
Imports Eltelix.DorveTec.Server
#End If
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Page

	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class PageAddForm

		''' <summary>
		''' Only shared members are offered; no instances are created.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Resolved once when the type is first used, so every request from this class carries the
		''' same id.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = DataFormServices.ResolveDataFormId("{e2a21c10-8c0b-4535-a482-841b6f5b487f}")

		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Method to create a DataFormLoadRequest for the PageAddForm
		''' </summary>
		''' <param name="provider">An DorveTecWebServiceProvider</param>
		''' <returns>An initialized DataFormLoadRequest</returns>
		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Overload to return the strongly 
		''' typed Presentation Object for the PageAddForm.
		''' </summary>
		''' <param name="provider">An DorveTecWebServiceProvider</param>
		''' <returns>An initialized PageAddFormData class.</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider) As PageAddFormData

			' Builds a new request on each call. Use the two-argument overload to send a request
			' the caller prepared or reuses.
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			Return LoadData(provider, request)

		End Function

		''' <summary>
		''' Load the contents of the DataFormLoadRequest and return the Presentation 
		''' Object.
		''' </summary>
		''' <param name="provider">An DorveTecWebServiceProvider</param>
		''' <param name="request">An initialized DataFormLoadRequest</param>
		''' <returns>An initialized PageAddFormData class.</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, _
		                                request As DataFormLoadRequest) As PageAddFormData

			' GetFormData returns the reply as PageAddFormData.
			Return DataFormServices.GetFormData(Of PageAddFormData)(provider, request)

		End Function

	End Class

End Namespace
