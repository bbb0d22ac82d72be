' Entry point for loading the constituent letter add form. It builds a load request tagged with
' the form's spec ID and has DataFormServices return the values as a ConstituentLetterAddFormData.
' Callers either pass a context record ID, which the first LoadData overload puts on a new
' request, or build and adjust a request themselves through CreateLoadRequest.
#If Not WEBGLUE Then
Option Strict On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentLetter
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentLetterAddForm
		''' <summary>
		''' A private constructor means the class is reached only through its shared members.
		''' </summary>
		Private Sub New()
			MyBase.New()
		End Sub

		Private Shared ReadOnly _specId As Guid
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentLetterAddFormData
			Dim request As ServiceProxy.DataFormLoadRequest = ConstituentLetterAddForm.CreateLoadRequest(provider)
			request.ContextRecordID = contextRecordId
			Return LoadData(provider, request)
		End Function
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentLetterAddFormData
			Return DataFormServices.GetFormData(Of ConstituentLetterAddFormData)(provider, request)
		End Function
	End Class
End Namespace
#End If
