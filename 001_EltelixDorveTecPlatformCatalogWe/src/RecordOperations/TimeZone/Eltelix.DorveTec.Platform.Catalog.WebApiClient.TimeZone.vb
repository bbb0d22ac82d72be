' Three static classes, each a thin wrapper over RecordOpServices for one record operation on time
' zone entries, keyed by its own SpecId. A caller either passes a record ID to ExecuteOperation,
' or calls CreateRequest, changes the request and hands it to the request overload. The recordID
' overload runs the same path itself: it builds the request, sets the ID, then forwards it.
' GetPrompt builds a separate prompt request with the same SpecId, so a confirmation text can be
' fetched before the operation runs. The classes share no state; each reads only its own _specId.
Imports System.CodeDom.Compiler

Namespace RecordOperations.TimeZone
    
    ''' <summary>
    ''' Has only shared members and a private constructor, so callers never create an instance and
    ''' the class cannot be subclassed.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class TimeZoneEntryMarkDefaultUpdate
        ''' <summary>
        ''' Backing field for SpecId. CreateRequest and GetPrompt both read it through the property,
        ''' so one value keys both the perform request and the prompt request.
        ''' </summary>
        Private Shared _specId As System.Guid 
        
		''' <summary>
		''' The private constructor keeps callers from creating instances, because every member is
		''' Shared.
		''' </summary>
		Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Creates a request which can be passed into
        ''' <see cref="ExecuteOperation(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)"/>
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            ' Only the provider and SpecId go into the request. The record ID is left for the
            ' caller to set, as the recordID overload of ExecuteOperation does before sending.
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Executes the operation.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = CreateRequest(provider)
            ' The ID must be set after CreateRequest and before the forwarding call, because the
            ' request overload sends the request as it is and adds nothing.
            request.ID = recordID
            ' Both entry points end in the same RecordOpServices call, so a change to how requests
            ' are sent only needs to be made in the request overload.
            ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' Executes the operation.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            ' Nothing here catches errors, so any exception from RecordOpServices reaches the
            ' caller.
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub		

        ''' <summary>
        ''' Gets prompt to be shown to the user to confirm running of this operation.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            ' The prompt request is a different type from the perform request, so CreateRequest
            ' cannot be reused here. The same SpecId ties the prompt to this operation.
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            request.ID = recordID
            ' Returns the prompt text from RecordOpServices unchanged.
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
	
    ''' <summary>
    ''' Same shape and call order as TimeZoneEntryMarkDefaultUpdate. Only its own _specId sets apart
    ''' the requests it builds.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class TimeZoneEntryMarkInactiveUpdate
        ''' <summary>
        ''' Separate from the _specId fields of the other classes, so each class keys its requests
        ''' independently.
        ''' </summary>
        Private Shared _specId As System.Guid 
        
		Private Sub New()
        End Sub
	
        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Creates a request which can be passed into
        ''' <see cref="ExecuteOperation(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)"/>
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Executes the operation.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = CreateRequest(provider)
            ' As in the class above, the ID is set between building the request and forwarding it.
            request.ID = recordID
            ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' Executes the operation.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' Gets prompt to be shown to the user to confirm running of this operation.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            ' Reads this class's SpecId, so the prompt fetched belongs to this operation and not
            ' to the default-update one.
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
	
    ''' <summary>
    ''' Third wrapper with the same build, set ID and forward flow, distinguished only by its
    ''' _specId.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class TimeZoneEntryUpdateRulesRecordOperation
        Private Shared _specId As System.Guid 
        
		Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Creates a request which can be passed into
        ''' <see cref="ExecuteOperation(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)"/>
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Executes the operation.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = CreateRequest(provider)
            ' The ID has to be set here because the request overload forwards the request without
            ' adding one.
            request.ID = recordID
            ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' Executes the operation.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' Gets prompt to be shown to the user to confirm running of this operation.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            ' Uses the same SpecId as CreateRequest, so the prompt and the perform request name
            ' the same operation.
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class	
End Namespace
