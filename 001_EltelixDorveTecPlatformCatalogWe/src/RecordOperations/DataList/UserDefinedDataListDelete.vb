#Region "Namespaces"

Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace RecordOperations.DataList
	''' <summary>
	''' Deletes a user-defined data list based on a given ID.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class UserDefinedDataListDelete
    Private Sub New()
    End Sub

#Region "SpecId"

    Private Shared _specId As New System.Guid("2769653f-7418-4cf2-b71c-3f141ad486dd")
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
