Option Strict Off

Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.FeedAlertInstanceWorkflowTrigger

    ''' <summary>Deletes a feed alert instance workflow trigger.</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FeedAlertInstanceWorkflowTriggerDelete

        Private Shared ReadOnly _specId As System.Guid = New System.Guid("308892f9-0642-4ba4-bc25-ba875d4f7e83")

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
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        ''' <summary>Calls the web service operation on the record with the given ID.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = FeedAlertInstanceWorkflowTriggerDelete.CreateRequest(provider)
            request.ID = recordID
            FeedAlertInstanceWorkflowTriggerDelete.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>Calls the web service operation.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

    End Class

    ''' <summary>Disables a feed alert instance workflow trigger.</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FeedAlertInstanceWorkflowTriggerDisable

        Private Shared ReadOnly _specId As System.Guid = New System.Guid("30258b4e-b763-4927-852e-e82b0bd7461e")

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
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        ''' <summary>Calls the web service operation on the record with the given ID.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = FeedAlertInstanceWorkflowTriggerDisable.CreateRequest(provider)
            request.ID = recordID
            FeedAlertInstanceWorkflowTriggerDisable.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>Calls the web service operation.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

    End Class

    ''' <summary>Enables a feed alert instance workflow trigger.</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FeedAlertInstanceWorkflowTriggerEnable

        Private Shared ReadOnly _specId As System.Guid = New System.Guid("22bd1957-a5df-4642-bfaf-ba8c74c8dd94")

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
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        ''' <summary>Calls the web service operation on the record with the given ID.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = FeedAlertInstanceWorkflowTriggerEnable.CreateRequest(provider)
            request.ID = recordID
            FeedAlertInstanceWorkflowTriggerEnable.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>Calls the web service operation.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

    End Class

End Namespace
