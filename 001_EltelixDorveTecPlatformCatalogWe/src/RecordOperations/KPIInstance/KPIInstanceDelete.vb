' Provides one record operation as shared calls keyed on SpecId. The record-ID ExecuteOperation
' creates a perform request via CreateRequest, sets ID and passes it to the request overload,
' which sends it through RecordOpServices. GetPrompt creates a prompt request for the same SpecId
' and record and returns the service's string. Calls keep no state of their own.
#Region "Namespaces"

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.Metadata
Imports Eltelix.DorveTec.XmlTypes.Metadata

#End Region

Namespace RecordOperations.KPIInstance
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class KpiInstanceDelete
    ''' <summary>
    ''' Private; the class is never instantiated.
    ''' </summary>
    Private Sub New()
    End Sub

#Region "SpecId"

    Private Shared _specId As System.Guid
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

#End Region

    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
      Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Shorthand for CreateRequest, setting ID, then the request overload.
    ''' </summary>
    Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = CreateRequest(provider)
      request.ID = recordID
      ExecuteOperation(provider, request)
    End Sub

    Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
      RecordOpServices.ExecuteOperation(provider, request)
    End Sub

    ''' <summary>
    ''' Built and sent independently of any perform request.
    ''' </summary>
    Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
      request.ID = recordID
      Return RecordOpServices.GetPrompt(provider, request)
    End Function
  End Class
End Namespace
