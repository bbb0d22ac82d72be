Option Strict Off

Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.WorkflowInboxAssignment

    ''' <summary>Deletes a workflow inbox assignment.</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInboxAssignmentDelete

        ''' <summary>
        ''' Fixed spec id that CreateRequest puts on every request from this class; it selects which
        ''' record operation the server runs, so changing it sends both ExecuteOperation overloads
        ''' to a different operation.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("3bf78f91-d2dd-4b39-a0ab-e59cc6d9d553")

        ''' <summary>
        ''' There is no other constructor, so code outside the class cannot create an instance and
        ''' uses only the shared members.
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
            ' Each call returns a new request bound to SpecId with its ID still unset; callers set
            ' ID before handing it to ExecuteOperation.
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        ''' <summary>Calls the web service operation on the record with the given ID.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = WorkflowInboxAssignmentDelete.CreateRequest(provider)
            ' The ID is assigned only after the request is built, and a Nothing or empty value is
            ' passed on unchecked.
            request.ID = recordID
            WorkflowInboxAssignmentDelete.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>Calls the web service operation.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            ' Nothing here returns a result or catches exceptions, so any failure from
            ' RecordOpServices.ExecuteOperation reaches the caller.
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

    End Class

End Namespace
