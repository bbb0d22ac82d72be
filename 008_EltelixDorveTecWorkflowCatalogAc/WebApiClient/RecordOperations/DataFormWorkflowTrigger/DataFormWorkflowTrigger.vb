Option Strict Off

Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.DataFormWorkflowTrigger

    ''' <summary>Deletes a data form workflow trigger.</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class DataFormWorkflowTriggerDelete

        Private Shared ReadOnly _specId As System.Guid = New System.Guid("a6615a3b-23cd-44b4-9b13-4b65174beaa9")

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
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = DataFormWorkflowTriggerDelete.CreateRequest(provider)
            request.ID = recordID
            DataFormWorkflowTriggerDelete.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>Calls the web service operation.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

    End Class

    ''' <summary>Disables a data form workflow trigger.</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class DataFormWorkflowTriggerDisable

        Private Shared ReadOnly _specId As System.Guid = New System.Guid("f972bdff-0ae0-4476-a1a4-2a8a732bb481")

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
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = DataFormWorkflowTriggerDisable.CreateRequest(provider)
            request.ID = recordID
            DataFormWorkflowTriggerDisable.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>Calls the web service operation.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

    End Class

    ''' <summary>Enables a data form workflow trigger.</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class DataFormWorkflowTriggerEnable

        Private Shared ReadOnly _specId As System.Guid = New System.Guid("6548a145-4172-46ef-af6c-b3d67fb2dcd4")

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
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = DataFormWorkflowTriggerEnable.CreateRequest(provider)
            request.ID = recordID
            DataFormWorkflowTriggerEnable.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>Calls the web service operation.</summary>
        Public Overloads Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

    End Class

End Namespace
