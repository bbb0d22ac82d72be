' Loads one record of a view data form by spec id. CreateRequest binds a load request to the
' form's spec, and LoadData validates the record id, sets it on that request and lets
' DataFormServices return the typed KPIInstanceListDetailViewFormData.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.KPI
	
	<GeneratedCode("SyneTro", "2010.7.1.0")>  _
	Public NotInheritable Class KPIInstanceListDetailViewForm
		
		Private Sub New()
		End Sub
		
		Private Shared ReadOnly _specId As Guid = New Guid("d7e8d1c5-c77f-4f07-8738-48e40de24823")
		
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' ValidateRecordId runs before a request exists; the id is then set on a request from
		''' CreateRequest and passed to the request overload.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As KPIInstanceListDetailViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' A request from CreateRequest already carries this form's spec id, so callers can adjust
		''' it before passing it here.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As KPIInstanceListDetailViewFormData
			Return DataFormServices.GetFormData(Of KPIInstanceListDetailViewFormData)(provider, request)
		End Function
	End Class
	
End Namespace
