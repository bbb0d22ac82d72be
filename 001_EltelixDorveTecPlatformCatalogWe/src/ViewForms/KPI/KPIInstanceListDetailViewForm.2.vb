' Loads one KPI instance detail record from the web service as a typed
' KPIInstanceListDetailViewFormData. The record-id overload of LoadData validates the id and gets
' a fresh request bound to _specId from CreateRequest. It then sets RecordID and passes the
' request to the other overload, which alone calls GetFormData.
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes

Namespace  ViewForms.KPI
	Partial Public NotInheritable Class KPIInstanceListDetailViewForm
		
		#Region "Static Helper Methods"
		Shared Function CreateRequest(provider as DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Shared Function LoadData(provider as DorveTecWebServiceProvider, recordId as String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.KPI.KPIInstanceListDetailViewFormData
			' Validation runs before any request is built, so a rejected id never reaches the
			' service.
			Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordID(recordId)
			Dim request as Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = KPIInstanceListDetailViewForm.CreateRequest(provider)
			request.RecordID = recordId
			Return KPIInstanceListDetailViewForm.LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Callers that need more than a record id can start from CreateRequest, adjust the
		''' request, and load through this overload.
		''' </summary>
		Shared Function LoadData(provider as DorveTecWebServiceProvider, request as Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.KPI.KPIInstanceListDetailViewFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of KPIInstanceListDetailViewFormData)(provider, request)
		End Function
		#End Region

		
		
		Shared ReadOnly _specId As New Guid("ea1a3a50-7a40-437c-a5f6-1baafb49ed98")
		
		#Region "Constructors"
		Private Sub New()
		End Sub
		#End Region

		#Region "Public Properties"
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		#End Region

	End Class
End Namespace
