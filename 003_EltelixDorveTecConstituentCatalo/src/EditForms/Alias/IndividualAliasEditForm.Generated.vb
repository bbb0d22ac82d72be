' Static entry point for the individual alias edit form: it holds the form's spec ID and builds
' load requests for it. LoadData with a record ID creates a request through CreateLoadRequest,
' sets the ID on it, and hands it to the request overload, which returns
' DataFormServices.GetFormData for IndividualAliasEditFormData.
Imports Eltelix.DorveTec.WebAPI
Namespace EditForms.Alias
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualAliasEditForm
	Private Shared ReadOnly _specId As New Guid("{A5FB6029-C11C-4CCB-B3A0-AA91BE91307F}")
	''' <summary>
	''' The private constructor keeps the class from being instantiated; all of its members are
	''' Shared.
	''' </summary>
	Private Sub New()
	End Sub
	Public Shared ReadOnly Property SpecId As Guid
		Get
			Return _specId
		End Get
	End Property
	
	' Creates a DataFormLoadRequest without a recordID. The consumer sets the recordID.
	Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, SpecId)
	End Function

	' Creates a DataFormLoadRequest with a recordID and loads the corresponding data.
	Public Shared Function LoadData _
		( _
			ByVal provider As DorveTecWebServiceProvider, _
			ByVal recordID As String _
		) As IndividualAliasEditFormData

		Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
		request.RecordID = recordID
		Return LoadData(provider, request)
	End Function

	Public Shared Function LoadData _
		( _
			ByVal provider As DorveTecWebServiceProvider, _
			ByVal request As ServiceProxy.DataFormLoadRequest _
		) As IndividualAliasEditFormData

		Return DataFormServices.GetFormData(Of IndividualAliasEditFormData)(provider, request)
	End Function

End Class
End Namespace
