Option Strict Off

Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.WorkflowInstanceInfo

    ''' <summary>Deletes a workflow instance record.</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInstanceInfoDelete

        ''' <summary>
        ''' Spec id attached to each request this class builds; it names the record operation the
        ''' server performs, and both ExecuteOperation overloads depend on it through CreateRequest.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("24e81d7f-1a60-48fc-b81c-b52a061a0653")

        ''' <summary>
        ''' As the only constructor, this private one keeps outside code from making instances,
        ''' leaving the shared members as the whole interface.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>Gets the unique identifier for all web service calls.</summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>Creates a new request.</summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            ' Returns a new request on each call, so two callers never share one; its target
            ' record is left empty here.
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        ''' <summary>Calls the web service operation on the record with the given ID.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = WorkflowInstanceInfoDelete.CreateRequest(provider)
            ' Points the new request at one record; recordID is not validated before it is sent.
            request.ID = recordID
            WorkflowInstanceInfoDelete.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>Calls the web service operation.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            ' The call has no return value and no handler around it, so errors raised by
            ' RecordOpServices propagate unchanged.
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

    End Class

End Namespace
