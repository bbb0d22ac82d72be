' Loads page action group edit form data through shared members only. CreateLoadRequest builds a
' load request tagged with SpecId. The recordID overload of LoadData sets the record on that
' request and hands it to the request overload. The request overload asks
' DataFormServices.GetFormData for the reply as PageActionGroupEditFormData.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.PageActionGroup
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageActionGroupEditForm
	Private Shared ReadOnly _specId As Guid

	''' <summary>
	''' The private constructor means the class is used only through its shared members.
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

	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As PageActionGroupEditFormData
		Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
		request.RecordID = recordID
		Return LoadData(provider, request)
	End Function

	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As PageActionGroupEditFormData
		Return DataFormServices.GetFormData(Of PageActionGroupEditFormData)(provider, request)
	End Function
End Class
End Namespace
