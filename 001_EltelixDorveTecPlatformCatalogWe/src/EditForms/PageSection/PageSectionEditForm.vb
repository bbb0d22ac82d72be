' Loads page section edit form data through shared members only. CreateLoadRequest creates a load
' request bound to SpecId. The recordID overload of LoadData records the ID on that request and
' forwards it to the request overload. The request overload asks DataFormServices.GetFormData for
' the result as PageSectionEditFormData.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.PageSection
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageSectionEditForm
	Private Shared ReadOnly _specId As Guid

	''' <summary>
	''' The private constructor means the type is reached only through its shared members.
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

	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As PageSectionEditFormData
		Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
		request.RecordID = recordID
		Return LoadData(provider, request)
	End Function

	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As PageSectionEditFormData
		Return DataFormServices.GetFormData(Of PageSectionEditFormData)(provider, request)
	End Function
End Class
End Namespace
