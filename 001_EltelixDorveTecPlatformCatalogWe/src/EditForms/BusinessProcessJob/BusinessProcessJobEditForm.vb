' Fetches the data for one edit form record through the web service provider, with the form fixed
' by the GUID held in the shared field. CreateLoadRequest builds a request carrying that GUID. The
' record-ID overload of LoadData fills in the record and passes the request to the other overload,
' which asks the data form services for the typed form data.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.BusinessProcessJob

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BusinessProcessJobEditForm

		Private Shared ReadOnly _specId As Guid = New Guid("{bb2a6e10-dd05-4c0e-a223-8818d868702b}")

		''' <summary>
		''' Private, so the class is used only through its shared members.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As BusinessProcessJobEditFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BusinessProcessJobEditFormData
            Return DataFormServices.GetFormData(Of BusinessProcessJobEditFormData)(provider, request)
        End Function

	End Class

End Namespace
