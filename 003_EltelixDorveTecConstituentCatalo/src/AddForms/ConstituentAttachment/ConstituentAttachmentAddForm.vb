Option Strict On
Option Explicit On
Option Infer Off

Imports System.CodeDom.Compiler

Namespace AddForms.ConstituentAttachment

	''' <summary>
	''' This class is used for loading ConstituentAttachmentAddFormData information for a new
	''' or draft instance of this form.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentAttachmentAddForm

		''' <summary>
		''' Identifies this add form to the web service. Every load request built here carries it.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{ae07749b-da4d-4cd7-bca1-528a3aa99afc}")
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
		''' WebServiceProvider.LoadDataForm[Of ConstituentAttachmentAddFormData] method.
		''' </summary>
		Public Shared Function CreateLoadRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Builds a fresh request for this form, sets the context record ID on it and loads with
		''' it. The caller gets back a new ConstituentAttachmentAddFormData.
		''' </summary>
		Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentAttachmentAddFormData
			Dim lr As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			lr.ContextRecordID = contextRecordId
			Return LoadData(provider, lr)
		End Function

		''' <summary>
		''' Takes a request the caller has already set up.
		''' </summary>
		Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentAttachmentAddFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentAttachmentAddFormData)(provider, request)
		End Function

	End Class


End Namespace
