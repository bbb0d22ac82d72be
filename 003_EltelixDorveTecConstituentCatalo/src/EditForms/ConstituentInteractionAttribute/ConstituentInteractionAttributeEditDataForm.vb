' Loads the constituent interaction attribute edit form's data from the web service.
' CreateLoadRequest builds a request keyed on the shared spec ID. The recordID overload sets the
' request's RecordID and passes the request on, and DataFormServices.GetFormData then returns a
' typed ConstituentInteractionAttributeEditDataFormData. The private constructor limits the class
' to its shared members.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentInteractionAttribute

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInteractionAttributeEditDataForm

	    Private Shared ReadOnly _specId As Guid
		
	    Private Sub New()
	    End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As ConstituentInteractionAttributeEditDataFormData
			Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As ConstituentInteractionAttributeEditDataFormData
            Return DataFormServices.GetFormData(Of ConstituentInteractionAttributeEditDataFormData)(provider, request)
		End Function

	End Class
End Namespace
