#Region "Namespaces"

Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace RecordOperations.SectionAction
	''' <summary>
	''' Moves this page section action to the right in the list.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class PageSectionActionMoveRight
    Private Sub New()
    End Sub

#Region "SpecId"

    Private Shared _specId As New System.Guid("c04eafa5-dc50-4ac7-9419-a8f1511718ea")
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
