#Region " Option Statements "

Option Compare Binary
Option Explicit On
Option Strict On

#End Region

#Region " Imports "

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms

#End Region

Namespace ViewForms.ConstituentAttachment

''' <summary>
''' Shared entry point for loading the constituent attachment view. The private constructor means it
''' is never instantiated.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentAttachmentViewForm

	Private Sub New()
	End Sub 'New

	Private Shared ReadOnly _specId As Guid

	''' <summary>
	''' Gets the type-specific Guid, which identifies a specific "form" to the datalet framework
	''' </summary>
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property 'SpecId

	''' <summary>
	''' Creates a new DataFormLoadRequest for this view, to be used when sending a load request to the service endpoint
	''' </summary>
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function 'CreateRequest

	''' <summary>
	''' Loads the viewform data for a given record ID
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentAttachmentViewFormData
		' The record ID is checked before the request is built. The request overload below skips
		' this check.
		DataFormServices.ValidateRecordId(recordId)

		Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
		request.RecordID = recordId
		Return LoadData(provider, request)
	End Function 'LoadData

	''' <summary>
	''' Loads the viewform data for a given request
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentAttachmentViewFormData
		' Sends a caller-built request as is. RecordID must already be set on it.
		Return DataFormServices.GetFormData(Of ConstituentAttachmentViewFormData)(provider, request)
	End Function 'LoadData

End Class

End Namespace
