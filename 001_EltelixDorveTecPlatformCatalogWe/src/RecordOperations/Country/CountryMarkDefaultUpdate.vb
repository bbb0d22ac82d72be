#Region "Namespaces"

Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace RecordOperations.Country
	''' <summary>
	''' Makes the selected country the default.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class CountryMarkDefaultUpdate
    Private Sub New()
    End Sub

#Region "SpecId"

    Private Shared _specId As New System.Guid("208e3002-24b9-4845-a126-96225be3a900")
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Sends no parameters; the request carries SpecId and the record ID only.
    ''' </summary>
    Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
      request.ID = recordID
      RecordOpServices.ExecuteOperation(provider, request)
    End Sub
  End Class
End Namespace
