' Builds and sends load requests for one view form spec identified by a fixed id. LoadData with a
' record id checks that id, binds it to a request from CreateRequest, and passes the request to
' the other overload, which returns the typed form data.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Namespace ViewForms.Constituent
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	 Public NotInheritable Class AffiliatedEducationHistoryPageExpressionViewForm
		Private Sub New()
		End Sub
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("17ec818b-a072-4d81-af3e-a63defcbb844")
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' Returns a request bound to the spec id only; RecordID is left for the caller to fill.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		''' <summary>
		''' Rejects the id before building the request, so nothing is sent for an invalid id.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As AffiliatedEducationHistoryPageExpressionViewFormData
			DataFormServices.ValidateRecordId(recordId)

			Dim req As ServiceProxy.DataFormLoadRequest = AffiliatedEducationHistoryPageExpressionViewForm.CreateRequest(provider)
			req.RecordID = recordId
			Return AffiliatedEducationHistoryPageExpressionViewForm.LoadData(provider, req)
		End Function
		''' <summary>
		''' Shared fetch path for both overloads; GetFormData turns the reply into the typed data
		''' object.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As AffiliatedEducationHistoryPageExpressionViewFormData
			Return DataFormServices.GetFormData(Of AffiliatedEducationHistoryPageExpressionViewFormData)(provider, request)
		End Function
	End Class

End Namespace
