' Loads the email address edit form from the web service. The fixed spec GUID identifies the form,
' and CreateLoadRequest builds a request for it. LoadData either sets a record ID on a new request
' or takes one already prepared, then returns the reply as typed EmailAddressEditForm2Data.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.EmailAddress
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class EmailAddressEditForm2
		Private Shared ReadOnly _specId As Guid = new Guid("53ddd829-3af7-4081-8f06-f9d2ae77b3df")
		''' <summary>
		''' The private constructor leaves the class as a holder of shared members only.
		''' </summary>
		Private Sub New() 
		End Sub
		Public Shared ReadOnly Property SpecId As Guid
			Get 
				Return _specId 
			End Get
		End Property

		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' This overload fills in only the record ID, then hands off to the request overload.
		''' </summary>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As EmailAddressEditForm2Data
			Dim request as DataFormLoadRequest = CreateLoadRequest(provider) 
			request.RecordID = recordID 
			Return LoadData(provider, request)
		End Function

		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As EmailAddressEditForm2Data
			Return DataFormServices.GetFormData(Of EmailAddressEditForm2Data)(provider, request)
		End Function

	End Class
End Namespace
