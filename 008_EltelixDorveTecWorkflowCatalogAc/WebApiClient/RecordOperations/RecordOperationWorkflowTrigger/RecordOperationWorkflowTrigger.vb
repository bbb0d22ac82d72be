Option Strict Off

Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.RecordOperationWorkflowTrigger

    ''' <summary>Deletes a record operation workflow trigger.</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordOperationWorkflowTriggerDelete

        Private Shared ReadOnly _specId As System.Guid = New System.Guid("c2be532d-3667-41dc-acc2-1aa6e738bfa1")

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
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = RecordOperationWorkflowTriggerDelete.CreateRequest(provider)
            request.ID = recordID
            RecordOperationWorkflowTriggerDelete.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>Calls the web service operation.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

    End Class

    ''' <summary>Disables a record operation workflow trigger.</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordOperationWorkflowTriggerDisable

        Private Shared ReadOnly _specId As System.Guid = New System.Guid("9a96b1ff-ba3b-411c-97b5-acf1c2694448")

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
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = RecordOperationWorkflowTriggerDisable.CreateRequest(provider)
            request.ID = recordID
            RecordOperationWorkflowTriggerDisable.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>Calls the web service operation.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

    End Class

    ''' <summary>Enables a record operation workflow trigger.</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordOperationWorkflowTriggerEnable

        Private Shared ReadOnly _specId As System.Guid = New System.Guid("c73462d7-dddf-4b16-83e7-88b220c36f67")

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
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = RecordOperationWorkflowTriggerEnable.CreateRequest(provider)
            request.ID = recordID
            RecordOperationWorkflowTriggerEnable.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>Calls the web service operation.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

    End Class

End Namespace
