' Loads the KPI instances expression form for one record and returns it as
' KPIInstancesExpressionViewFormData. CreateRequest binds a new load request to _specId. The
' record-id LoadData validates the id, sets RecordID on that request and delegates to the request
' overload, which calls GetFormData for the typed result.
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes

Namespace  ViewForms.KPI
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class KPIInstancesExpressionViewForm
		
		#Region "Static Helper Methods"
		Shared Function CreateRequest(provider as DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Shared Function LoadData(provider as DorveTecWebServiceProvider, recordId as String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.KPI.KPIInstancesExpressionViewFormData
			Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordID(recordId)
			Dim request as Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = KPIInstancesExpressionViewForm.CreateRequest(provider)
			request.RecordID = recordId
			Return KPIInstancesExpressionViewForm.LoadData(provider, request)
		End Function
		
		Shared Function LoadData(provider as DorveTecWebServiceProvider, request as Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.KPI.KPIInstancesExpressionViewFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of KPIInstancesExpressionViewFormData)(provider, request)
		End Function
		#End Region

		
		
		''' <summary>
		''' Fixed form spec id; SpecId exposes it, and the data class reports it as its
		''' DataFormInstanceID.
		''' </summary>
		Shared ReadOnly _specId As New Guid("e1d1d936-8528-4c7d-a746-1313191f5f56")
		
		#Region "Constructors"
		''' <summary>
		''' Private so the class serves only through its shared members.
		''' </summary>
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
