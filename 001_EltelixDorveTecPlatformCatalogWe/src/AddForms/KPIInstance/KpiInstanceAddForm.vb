' Offers shared entry points for loading the KPI instance add form from the web service.
' CreateLoadRequest builds a request bound to the form's spec ID. The first LoadData overload adds
' a context record ID to such a request and passes it to the second overload, which asks
' DataFormServices for a typed KpiInstanceAddFormData.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.KPIInstance

Namespace AddForms.KPIInstance
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class KpiInstanceAddForm
		Private Shared ReadOnly _specId As System.Guid
		''' <summary>
		''' Private so the class cannot be instantiated; every member is shared.
		''' </summary>
		Private Sub New()
			MyBase.New()
		End Sub

		''' <summary/>
		Public Shared ReadOnly Property SpecId() As System.Guid
			<System.Diagnostics.DebuggerStepThrough()> Get
					Return _specId
			End Get
		End Property

		''' <summary/>
		<System.Diagnostics.DebuggerStepThrough()> _
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary/>
		<System.Diagnostics.DebuggerStepThrough()> _
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As KpiInstanceAddFormData
			' A fresh request is built on each call, so the context record ID set next never
			' carries over to another load.
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.ContextRecordID = contextRecordId
			Return LoadData(provider, request)
		End Function

		''' <summary/>
		<System.Diagnostics.DebuggerStepThrough()> _
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As KpiInstanceAddFormData
			Return DataFormServices.GetFormData(Of KpiInstanceAddFormData)(provider, request)
		End Function

	End Class
End Namespace
