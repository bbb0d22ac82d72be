#Region "Namespaces"

Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace RecordOperations.SmartQuery
	''' <summary>
	''' Deletes a user-defined smart query based on a given ID.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class UserDefinedSmartQueryDelete
    Private Sub New()
    End Sub

#Region "SpecId"

    Private Shared _specId As New System.Guid("4e44974a-d305-42bd-bde2-7d65b99bb6ab")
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
