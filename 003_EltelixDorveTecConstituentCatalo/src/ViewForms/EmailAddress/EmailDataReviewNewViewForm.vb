' Loads the new email data-review view form for one record. EmailDataReviewNewViewForm builds a
' DataFormLoadRequest for the form named by its SpecId, sets RecordID after
' DataFormServices.ValidateRecordId checks the ID, and returns the reply from
' DataFormServices.GetFormData as EmailDataReviewNewViewFormData.
#Region "Namespaces"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Server

#End Region

Namespace ViewForms.EmailAddress


''' <summary>
''' Static-only loader: the private constructor blocks instances, and CreateRequest stamps each
''' request with _specId.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EmailDataReviewNewViewForm
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property
	Private Shared ReadOnly _specId As Guid
	Private Sub New()
	End Sub
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EmailDataReviewNewViewFormData
		DataFormServices.ValidateRecordId(recordId)
		Dim request As DataFormLoadRequest = CreateRequest(provider)
		request.RecordID = recordId
		Return LoadData(provider, request)
	End Function
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As EmailDataReviewNewViewFormData
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of EmailDataReviewNewViewFormData)(provider, request)
	End Function
End Class
End Namespace
