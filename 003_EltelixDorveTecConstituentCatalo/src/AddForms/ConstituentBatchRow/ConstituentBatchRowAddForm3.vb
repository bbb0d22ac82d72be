' Builds and runs a load request for one data form identified by a fixed GUID. The shared
' constructor parses that ID once, CreateLoadRequest ties a request to it, and the LoadData
' overloads send the request through DataFormServices to get ConstituentBatchRowAddForm3Data back.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentBatchRow

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentBatchRowAddForm3

       ''' <summary>
       ''' Runs before any shared member is used, so _specId is set before any request is built; a
       ''' malformed ID constant makes every member fail with a TypeInitializationException.
       ''' </summary>
       Shared Sub New()
            ConstituentBatchRowAddForm3._specId = New Guid(ConstituentBatchRowAddForm3Constants.ID)
        End Sub

		'****************************************************************************************
        Private Sub New()

		End Sub

		Private Shared ReadOnly _specId As Guid

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return ConstituentBatchRowAddForm3._specId
			End Get
		End Property

		'****************************************************************************************


		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As  Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, ConstituentBatchRowAddForm3._specId)

		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentBatchRowAddForm3Data

			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ConstituentBatchRowAddForm3.CreateLoadRequest(provider)
			' Sets the record the form loads against, then reuses the request overload so both
			' paths share one call into DataFormServices.
			request.ContextRecordID = contextRecordId
			Return ConstituentBatchRowAddForm3.LoadData(provider, request)

		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentBatchRowAddForm3Data
            Return DataFormServices.GetFormData(Of ConstituentBatchRowAddForm3Data)(provider, request)
		End Function

	End Class

End Namespace
