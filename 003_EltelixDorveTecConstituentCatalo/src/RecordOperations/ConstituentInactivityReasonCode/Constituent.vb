' Wraps a set of record operations as sealed classes of shared members, each of which forwards
' calls to RecordOpServices tagged with its own spec identifier. In each class, SpecId supplies
' the value that CreateRequest and GetPrompt pass to the service helpers, so every request a class
' builds carries that class's spec. ExecuteOperation with a record ID builds a perform request
' through CreateRequest, sets the ID on it, and then passes it to the request overload. That
' overload is the only method in each class that calls RecordOpServices.ExecuteOperation.
' GetPrompt builds a separate prompt request from the same spec and ID and returns the service's
' string. The classes keep no state beyond their own spec field, and the provider is always
' supplied by the caller.
Option Strict Off
Option Explicit On

Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Platform
Imports Eltelix.DorveTec.WebAPI


Namespace RecordOperations.ConstituentInactivityReasonCode
    
    ''' <summary>
    ''' Holds the shared members for one record operation. Callers never create an instance; they
    ''' call the shared methods with a provider and either a record ID or a prepared request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInactivityReasonCodeMarkInactive
        
        ''' <summary>
        ''' The private constructor stops the type from being instantiated, because every member is
        ''' Shared and there is no per-instance state to set up.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Shared by every call in this class. It is read only through SpecId, which CreateRequest
        ''' and GetPrompt use to tag the requests they build.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        ''' <summary>
        ''' Exposing the spec identifier lets callers build their own requests through
        ''' RecordOpServices for this same operation, without going through CreateRequest.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Returns a perform request from RecordOpServices bound to SpecId. This method sets no
        ''' record ID, so a caller who uses the result directly must set ID before handing it to the
        ''' request overload of ExecuteOperation.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, ConstituentInactivityReasonCodeMarkInactive.SpecId)
        End Function
        
        ''' <summary>
        ''' For example, ExecuteOperation(provider, "X") gets a request from CreateRequest, sets its
        ''' ID to "X" and hands it to the overload below, which makes the single call to
        ''' RecordOpServices.ExecuteOperation.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = ConstituentInactivityReasonCodeMarkInactive.CreateRequest(provider)
            ' The ID is copied as given, with no check here, so an empty string or Nothing reaches
            ' the service unchanged. It has to be assigned before the request is sent, because the
            ' overload below sends the request as it stands.
            request.ID = recordID
            ' Calls are qualified with this class's own name. A copy of these methods pasted into
            ' another class therefore keeps calling this class, and its SpecId, until the
            ' qualifier is changed.
            ConstituentInactivityReasonCodeMarkInactive.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Sends an already built request. The two overloads differ only in the type of the second
        ''' parameter, String versus request, and Visual Basic picks the overload from the
        ''' argument's type.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Fetches the prompt text for one record through its own request type, built by
        ''' CreateGetPromptRequest rather than CreateRequest. It shares only SpecId with
        ''' ExecuteOperation, and neither method has to run before the other.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, ConstituentInactivityReasonCodeMarkInactive.SpecId)
            ' As in ExecuteOperation, the record ID goes onto the request unchecked, and the
            ' string the service returns is passed straight back to the caller.
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
End Namespace

Namespace RecordOperations.ConstituentInteraction
    
    ''' <summary>
    ''' Same shape as the class above, but bound to its own spec field. Each class keeps a separate
    ''' _specId, so changing one operation's spec has no effect on the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInteractionDelete
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Per-class spec value. CreateRequest and GetPrompt reach it only through SpecId, so the
        ''' property and the field must stay paired.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Builds the perform request for this operation only. Its ID is left for the caller or the
        ''' string overload of ExecuteOperation to fill in.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, ConstituentInteractionDelete.SpecId)
        End Function
        
        ''' <summary>
        ''' Three steps in a fixed order: build the request, stamp the record ID, send it. Sending
        ''' before the ID is set would deliver a request with no record attached.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = ConstituentInteractionDelete.CreateRequest(provider)
            request.ID = recordID
            ' Delegating to the request overload keeps a single place where
            ' RecordOpServices.ExecuteOperation is called for this operation.
            ConstituentInteractionDelete.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Accepts a request that may come from CreateRequest or be built elsewhere. Whatever spec
        ''' and ID it carries are sent as they are, with nothing re-applied here.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Uses the prompt request type, not the perform request, so CreateRequest is bypassed
        ''' here. Only SpecId links the prompt to the operation that ExecuteOperation would run.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, ConstituentInteractionDelete.SpecId)
            ' Without this assignment the service would receive a prompt request naming no record.
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
End Namespace

Namespace RecordOperations.ConstituentInteractionAttachment
    
    ''' <summary>
    ''' Record operation class following the shared pattern: static entry points only, with all work
    ''' passed to RecordOpServices under this class's spec.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInteractionAttachmentDelete
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Holds the spec identifier for this operation. Each request built in this class reads it
        ''' at build time through SpecId.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' The spec is read when the request is built, so the request keeps the value SpecId
        ''' returned at that moment.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, ConstituentInteractionAttachmentDelete.SpecId)
        End Function
        
        ''' <summary>
        ''' For example, with record ID "A1" this overload calls CreateRequest, sets ID to "A1" and
        ''' forwards the request, so the service sees this class's spec together with "A1".
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = ConstituentInteractionAttachmentDelete.CreateRequest(provider)
            request.ID = recordID
            ' Forwards to the overload that takes a request; that overload is the one to change if
            ' every execution of this operation needs extra handling.
            ConstituentInteractionAttachmentDelete.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Single point of contact with RecordOpServices.ExecuteOperation for this operation. This
        ''' method neither inspects nor alters the request.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' The prompt is requested independently of execution, so its text can be read without ever
        ''' calling ExecuteOperation.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, ConstituentInteractionAttachmentDelete.SpecId)
            ' The record ID must be on the prompt request before GetPrompt is called, because the
            ' service call reads the request as it stands.
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
End Namespace

Namespace RecordOperations.ConstituentInteractionAttribute
    
    ''' <summary>
    ''' Record operation class in the shared pattern, bound to its own spec; every method is Shared
    ''' and sends its request through RecordOpServices.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInteractionAttributeDeleteRecordOperation
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Spec identifier used by both request builders in this class; it is never read directly,
        ''' only through SpecId.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Building the request is kept separate from sending it, so callers can adjust the
        ''' returned request before passing it to ExecuteOperation.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, ConstituentInteractionAttributeDeleteRecordOperation.SpecId)
        End Function
        
        ''' <summary>
        ''' The string overload covers the common case where only the record ID varies between
        ''' calls.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = ConstituentInteractionAttributeDeleteRecordOperation.CreateRequest(provider)
            ' The record ID is stored as given; any validation happens outside this class.
            request.ID = recordID
            ' The qualified call resolves to the request overload because the second argument is a
            ' request object, not a String.
            ConstituentInteractionAttributeDeleteRecordOperation.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Passes the request and provider straight through, so any failure raised by the service
        ''' call reaches the caller unchanged.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Returns the service's prompt string for this operation and record. Nothing is cached, so
        ''' each call builds a new prompt request and goes through the service.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, ConstituentInteractionAttributeDeleteRecordOperation.SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
End Namespace

Namespace RecordOperations.ConstituentInteractionMediaLink
    
    ''' <summary>
    ''' Wraps one record operation; its layout matches the other classes here, so an edit made to
    ''' one of them usually has to be repeated in the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInteractionMediaLinkDelete
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Spec value for this operation. It is kept in a private shared field and exposed
        ''' read-only, so callers can read it but cannot reassign it.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Hands the provider and SpecId to RecordOpServices and returns the request unchanged; the
        ''' caller owns it from here.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, ConstituentInteractionMediaLinkDelete.SpecId)
        End Function
        
        ''' <summary>
        ''' Chains CreateRequest, the ID assignment and the request overload, so callers need only a
        ''' provider and a record ID to run the operation.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = ConstituentInteractionMediaLinkDelete.CreateRequest(provider)
            ' Must come after CreateRequest, since the request object does not exist before that
            ' call returns.
            request.ID = recordID
            ConstituentInteractionMediaLinkDelete.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Kept public so that callers holding a prepared request can skip the string overload
        ''' entirely.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Builds a prompt request from the same SpecId that execution uses, so the prompt and the
        ''' execution always target the same operation.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, ConstituentInteractionMediaLinkDelete.SpecId)
            ' The ID is set on the prompt request separately from any perform request; setting it
            ' on one does not affect the other.
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
End Namespace

Namespace RecordOperations.ConstituentInteractionNote
    
    ''' <summary>
    ''' Record operation class sharing the layout of its neighbours; only the class name and its
    ''' spec field distinguish it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInteractionNoteDelete
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Private shared spec storage; every request this class produces takes its spec from here
        ''' via SpecId.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Returns a perform request tied to this spec. The ID stays unset until a caller or the
        ''' string overload assigns it.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, ConstituentInteractionNoteDelete.SpecId)
        End Function
        
        ''' <summary>
        ''' For example, passing record ID "N7" results in one request carrying SpecId and "N7"
        ''' being sent through RecordOpServices.ExecuteOperation.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = ConstituentInteractionNoteDelete.CreateRequest(provider)
            request.ID = recordID
            ' Reuses the request overload rather than calling RecordOpServices directly, so both
            ' entry points send requests through the same code.
            ConstituentInteractionNoteDelete.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' The provider passed here is the one used for the call; this class keeps no provider of
        ''' its own.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Obtains the prompt text through RecordOpServices.GetPrompt. This method does not look
        ''' at, trim or change the returned string.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, ConstituentInteractionNoteDelete.SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
End Namespace

Namespace RecordOperations.ConstituentInterest
    
    ''' <summary>
    ''' Record operation class following the common pattern, with its own spec and the same four
    ''' public methods as the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInterestDelete
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Spec field dedicated to this class. Sharing one field between classes would make their
        ''' requests indistinguishable to the service.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' First step of the execution path; the string overload of ExecuteOperation calls this
        ''' before setting the record ID.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, ConstituentInterestDelete.SpecId)
        End Function
        
        ''' <summary>
        ''' Builds and sends in one call. Each call creates its own request, so concurrent calls do
        ''' not share a request object.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = ConstituentInterestDelete.CreateRequest(provider)
            ' Copies the caller's string into the request without conversion or checking.
            request.ID = recordID
            ConstituentInterestDelete.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Final step of the execution path, shared by both overloads.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' A prompt lookup that needs only the provider and a record ID; it does not depend on any
        ''' earlier call to this class.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, ConstituentInterestDelete.SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
End Namespace

Namespace RecordOperations.ConstituentMediaLink
    
    ''' <summary>
    ''' Record operation class for another record type in the same shared layout; all calls go
    ''' through RecordOpServices using this class's SpecId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentMediaLinkDelete
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Backing field for SpecId; reads go through the property, which adds no logic of its own.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Passes the provider through, so the request is built against whatever provider the
        ''' caller supplies; the same provider should then be used to send it.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, ConstituentMediaLinkDelete.SpecId)
        End Function
        
        ''' <summary>
        ''' Build, assign, send: reordering these steps would either fail on a missing request or
        ''' send one without its record ID.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = ConstituentMediaLinkDelete.CreateRequest(provider)
            request.ID = recordID
            ConstituentMediaLinkDelete.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Final forward to the service; whatever the service reports, including failures, reaches
        ''' the caller from here.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Prompt path for this operation. It builds a prompt request from SpecId, sets the record
        ''' ID, and returns the service's text.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, ConstituentMediaLinkDelete.SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
End Namespace

Namespace RecordOperations.ConstituentMergeConfiguration
    
    ''' <summary>
    ''' Wraps a single record operation under its own namespace; the layout matches the other
    ''' classes, only the spec field differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentMergeConfigurationDelete
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Identifies this operation's spec to RecordOpServices through SpecId; it is not passed to
        ''' the service any other way.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Separates building from sending, so a request can be prepared, changed and then executed
        ''' through the overload that takes a request.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, ConstituentMergeConfigurationDelete.SpecId)
        End Function
        
        ''' <summary>
        ''' For example, with record ID "M3" the request built by CreateRequest gets ID "M3" and is
        ''' then sent by the overload below.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = ConstituentMergeConfigurationDelete.CreateRequest(provider)
            request.ID = recordID
            ' The request is built inside this method and passed on, so the caller never sees it.
            ConstituentMergeConfigurationDelete.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' This overload adds nothing to the request; it exists so that every execution passes
        ''' through the same single service call.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Returns the operation's prompt string; the prompt request type is distinct from the
        ''' perform request and is built by its own helper.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, ConstituentMergeConfigurationDelete.SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
End Namespace

Namespace RecordOperations.ConstituentMergeProcess
    
    ''' <summary>
    ''' Record operation class in the shared pattern, bound to its own spec and exposing creation,
    ''' execution and prompt methods.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentMergeProcessDelete
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Per-class spec storage; the prompt and the perform requests both read it through SpecId.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Each call asks RecordOpServices for a request; nothing here reuses one request across
        ''' calls.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, ConstituentMergeProcessDelete.SpecId)
        End Function
        
        ''' <summary>
        ''' Shortcut for callers that know only the record ID. The spec is applied by CreateRequest,
        ''' not passed in by the caller.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = ConstituentMergeProcessDelete.CreateRequest(provider)
            ' Assigns the target record; the request has no record ID until this line runs.
            request.ID = recordID
            ConstituentMergeProcessDelete.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Sends the prepared request using the provider given here, which need not be the one used
        ''' to build it, though the two normally match.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Prompt retrieval for one record; the spec and ID are set the same way as on the
        ''' execution path, but on a separate request.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, ConstituentMergeProcessDelete.SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
End Namespace

Namespace RecordOperations.ConstituentNote
    
    ''' <summary>
    ''' Record operation class, first of two in this namespace; each has its own spec field, so the
    ''' two operations remain separate requests.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentNoteDelete
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Spec for this class only; the second class in this namespace keeps an independent field
        ''' with the same name.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Builds the perform request for this class's spec; the neighbouring class in this
        ''' namespace has an identical method bound to its own spec.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, ConstituentNoteDelete.SpecId)
        End Function
        
        ''' <summary>
        ''' Runs the operation for one record by chaining CreateRequest, the ID assignment and the
        ''' request overload.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = ConstituentNoteDelete.CreateRequest(provider)
            request.ID = recordID
            ' The class-name qualifier ties this call to this class's own overload, not to the one
            ' in the neighbouring class.
            ConstituentNoteDelete.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Hands the request to RecordOpServices.ExecuteOperation without modification.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Builds and sends a prompt request from this class's spec and the given ID, returning the
        ''' text the service produces.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, ConstituentNoteDelete.SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
    
    ''' <summary>
    ''' Second record operation in this namespace. It mirrors the class above but uses its own spec,
    ''' so the requests it builds target a different operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentNoteNotificationDelete
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Independent spec field; values in the class above and in this one never mix because each
        ''' class qualifies SpecId with its own name.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Returns a request bound to this class's spec, not the one from the class above, even
        ''' though both live in the same namespace.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, ConstituentNoteNotificationDelete.SpecId)
        End Function
        
        ''' <summary>
        ''' For example, record ID "Q9" is set on the request from CreateRequest, which is then sent
        ''' under this class's spec.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = ConstituentNoteNotificationDelete.CreateRequest(provider)
            ' Written onto the request as given; an unexpected ID fails, if at all, in the service
            ' call, not here.
            request.ID = recordID
            ConstituentNoteNotificationDelete.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Common send path for both execution overloads of this class.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Prompt lookup bound to this class's spec; the class above returns the prompt for its own
        ''' operation.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, ConstituentNoteNotificationDelete.SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
End Namespace

Namespace RecordOperations.ConstituentRelationship
    
    ''' <summary>
    ''' First of two record operation classes in this namespace, with the same four public methods
    ''' as the other classes here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentDoNotMergeRemoveUpdate
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Spec value behind SpecId for this class; the second class in this namespace keeps a
        ''' separate one.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Gives callers a request pre-bound to this spec; any further fields are set by the caller
        ''' before execution.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, ConstituentDoNotMergeRemoveUpdate.SpecId)
        End Function
        
        ''' <summary>
        ''' Convenience path: request creation, ID assignment and sending in one call for a single
        ''' record.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = ConstituentDoNotMergeRemoveUpdate.CreateRequest(provider)
            request.ID = recordID
            ' Sent through this class's own request overload, which keeps the spec of the request
            ' unchanged.
            ConstituentDoNotMergeRemoveUpdate.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Pass-through to RecordOpServices; the request is sent exactly as it was prepared.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Builds a prompt request from this class's spec and returns the service's text for the
        ''' given record.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, ConstituentDoNotMergeRemoveUpdate.SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
    
    ''' <summary>
    ''' Second record operation in this namespace. Only its spec field separates it from the class
    ''' above, so the two must not be swapped when copying code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentDoNotMergeUpdate
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Spec storage for this class only, read through the SpecId property below.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Returns a perform request tied to this class's spec; the record ID is still unset.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, ConstituentDoNotMergeUpdate.SpecId)
        End Function
        
        ''' <summary>
        ''' For example, ID "D2" travels from this call onto the request from CreateRequest and then
        ''' to RecordOpServices.ExecuteOperation under this spec.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = ConstituentDoNotMergeUpdate.CreateRequest(provider)
            request.ID = recordID
            ConstituentDoNotMergeUpdate.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Sends the request through the service helper; this class keeps nothing about the call
        ''' once it returns.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Independent of execution. It builds its own prompt request from SpecId and the record ID
        ''' and returns the service's string.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, ConstituentDoNotMergeUpdate.SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
End Namespace

Namespace RecordOperations.CorrespondenceCode
    
    ''' <summary>
    ''' First of two record operation classes in this namespace; they share the method layout but
    ''' are bound to different specs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class CorrespondenceCodeDelete
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Spec for this operation; the neighbouring class keeps its own field, so their requests
        ''' stay separate.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Creates the perform request for this spec. The caller, or the string overload, must set
        ''' its ID before sending.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, CorrespondenceCodeDelete.SpecId)
        End Function
        
        ''' <summary>
        ''' The string overload always builds a new request, so repeated calls for different records
        ''' do not interfere.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = CorrespondenceCodeDelete.CreateRequest(provider)
            request.ID = recordID
            ' Qualified with this class's name, so the call stays within this class even though
            ' its neighbour has identically named methods.
            CorrespondenceCodeDelete.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Forwards to RecordOpServices; any error from the service propagates to the caller, since
        ''' nothing here catches it.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Prompt request for this operation, built separately from the perform request but from
        ''' the same SpecId.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, CorrespondenceCodeDelete.SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
    
    ''' <summary>
    ''' Last record operation class shown. It mirrors the class above with its own spec, so both can
    ''' be used side by side without one affecting the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class CorrespondenceCodeMarkActive
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Spec field for this class, read through SpecId by both the execution and the prompt
        ''' paths.
        ''' </summary>
        Private Shared _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Returns a request bound to this spec with no record ID; the request overload of
        ''' ExecuteOperation sends it once the ID is filled in.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, CorrespondenceCodeMarkActive.SpecId)
        End Function
        
        ''' <summary>
        ''' For example, record ID "C4" yields one request with this class's spec and ID "C4", sent
        ''' through the overload below.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = CorrespondenceCodeMarkActive.CreateRequest(provider)
            ' The ID must be in place before the send on the next line, because that call sends
            ' the request as it stands.
            request.ID = recordID
            CorrespondenceCodeMarkActive.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' The single call site of RecordOpServices.ExecuteOperation in this class, shared by both
        ''' execution paths.
        ''' </summary>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub
        
        ''' <summary>
        ''' Returns the prompt text for one record under this operation's spec. It does not need any
        ''' earlier call to this class.
        ''' </summary>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, CorrespondenceCodeMarkActive.SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function
    End Class
End Namespace
