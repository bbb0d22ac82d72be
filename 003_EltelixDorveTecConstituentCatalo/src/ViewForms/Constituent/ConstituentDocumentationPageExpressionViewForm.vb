' Fetches one record's data for a fixed view-form spec through the DorveTec service proxy: the
' record-id LoadData checks the id, sets it on a request from CreateRequest and hands it to the
' request overload, which returns the typed data.
Option Strict On
Option Explicit On
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace ViewForms.Constituent

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDocumentationPageExpressionViewForm
		Private Shared ReadOnly _specId As Guid = New Guid("8c928a0a-4bd4-4c15-aa02-a2c3d5930738")

		''' <summary>
		''' The private constructor leaves the class with shared members only.
		''' </summary>
		Private Sub New()
		End Sub

#Region "Properties"
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

#End Region


#Region "Create Load Request"
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

      Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentDocumentationPageExpressionViewFormData
         ' The id is checked before any request is built or sent.
         DataFormServices.ValidateRecordId(recordId)
         Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId

         Return LoadData(provider, request)
		End Function

      ''' <summary>
      ''' Callers may pass a request from CreateRequest with more fields set than the record id.
      ''' </summary>
      Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentDocumentationPageExpressionViewFormData
         Return DataFormServices.GetFormData(Of ConstituentDocumentationPageExpressionViewFormData)(provider, request)
		End Function

#End Region
   End Class
End Namespace
