' Gives a second load entry point, shaped like ConstituentAddressUpdateBatchRowCommitEditForm but
' returning ConstituentAddressUpdateBatchRowCommitEditForm2Data. Requests come from this class's
' own shared spec ID. The request overload is the only place DataFormServices is called, and the
' record-ID overload only fills RecordID before delegating.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebApiClient

Namespace EditForms.Address
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowCommitEditForm2
	
		''' <summary>
		''' Separate from the first form's _specId, so requests built here target this class's spec
		''' and not the other one.
		''' </summary>
		Private Shared ReadOnly _specId As Guid
	
		Private Sub New()
	
		End Sub
	
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
	
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
	
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentAddressUpdateBatchRowCommitEditForm2Data
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function
	
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentAddressUpdateBatchRowCommitEditForm2Data
			Return DataFormServices.GetFormData(Of ConstituentAddressUpdateBatchRowCommitEditForm2Data)(provider, request)
		End Function
	
	End Class
	
End Namespace
