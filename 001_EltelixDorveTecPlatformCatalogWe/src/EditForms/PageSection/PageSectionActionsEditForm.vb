' Loads page section actions edit form data through shared members only. CreateLoadRequest builds
' a load request carrying SpecId. The recordID overload of LoadData stores the record on that
' request and passes it to the request overload. The request overload asks
' DataFormServices.GetFormData for the reply typed as PageSectionActionsEditFormData.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.PageSection
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageSectionActionsEditForm
	Private Shared ReadOnly _specId As Guid

	''' <summary>
	''' The private constructor means callers use only the shared members.
	''' </summary>
	Private Sub New()
	End Sub

	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property

	Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, SpecId)
	End Function

	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As PageSectionActionsEditFormData
		Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
		request.RecordID = recordID
		Return LoadData(provider, request)
	End Function

	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As PageSectionActionsEditFormData
		Return DataFormServices.GetFormData(Of PageSectionActionsEditFormData)(provider, request)
	End Function
End Class
End Namespace
