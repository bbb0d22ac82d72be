' Three sealed classes share one shape and differ only in their fixed spec Guid and so in which
' record operation they reach. In each, CreateRequest builds a perform request stamped with that
' class's SpecId; the record-ID overload of ExecuteOperation sets ID on such a request and
' forwards it to the request overload, which passes it to RecordOpServices. GetPrompt builds a
' prompt request with the same Guid, sets ID and returns the text. None of them can be
' instantiated, and the Guid is each class's only state.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace RecordOperations.BusinessProcessStatus

    ''' <summary>
    ''' The constructor is private and every member Shared, so the class is used only through its
    ''' name.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentDuplicateSearchProcessStatusDelete

        ' Methods
        Private Sub New()

        End Sub

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            ' The request is returned unsent, letting a caller set more fields before calling
            ' ExecuteOperation(provider, request).
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = ConstituentDuplicateSearchProcessStatusDelete.CreateRequest(provider)
            ' ID is assigned after creation, so it replaces any value the created request carried.
            request.ID = recordID
            ConstituentDuplicateSearchProcessStatusDelete.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' No checks happen here; the request goes to the service exactly as supplied.
        ''' </summary>
        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, request As RecordOperationPerformRequest)
            RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
            ' A fresh prompt request is built per call using the same SpecId as the perform path.
            Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            request.ID = recordID
            Return RecordOpServices.GetPrompt(provider, request)
        End Function


        ' Properties
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return ConstituentDuplicateSearchProcessStatusDelete._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{8d29b5df-84be-401d-b75d-5ef8efad1df2}")

    End Class


    ''' <summary>
    ''' Same pattern as the class above, but its requests carry its own Guid, so they reach a
    ''' different operation.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondenceProcessClearResults

        ' Methods
        Private Sub New()

        End Sub

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = CorrespondenceProcessClearResults.CreateRequest(provider)
            ' recordID is not checked, so an empty or Nothing value reaches the service unchanged.
            request.ID = recordID
            CorrespondenceProcessClearResults.ExecuteOperation(provider, request)
        End Sub

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, request As RecordOperationPerformRequest)
            RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
            ' GetPrompt and ExecuteOperation both use SpecId, keeping the prompt matched to the
            ' operation it describes.
            Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            request.ID = recordID
            Return RecordOpServices.GetPrompt(provider, request)
        End Function


        ' Properties
        Public Shared ReadOnly Property SpecId As Guid
            Get
                ' Backed by a private Shared field set once at type initialization; nothing in the
                ' class reassigns it.
                Return CorrespondenceProcessClearResults._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{7469869b-6806-45fb-9044-dedfb2fd22d3}")

    End Class


    ''' <summary>
    ''' Delete operation for removing CorrespondenceProcessStatus records.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondenceProcessStatusDelete

        ' Methods
        Private Sub New()

        End Sub

        ''' <summary>
        ''' Returns the request unsent so its fields can be changed before
        ''' ExecuteOperation(provider, request) sends it.
        ''' </summary>
        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = CorrespondenceProcessStatusDelete.CreateRequest(provider)
            ' Set after CreateRequest, so this record ID wins over whatever the request held.
            request.ID = recordID
            CorrespondenceProcessStatusDelete.ExecuteOperation(provider, request)
        End Sub

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, request As RecordOperationPerformRequest)
            RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
            ' The prompt request is separate from the perform request but carries the same SpecId.
            Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            request.ID = recordID
            Return RecordOpServices.GetPrompt(provider, request)
        End Function


        ' Properties
        Public Shared ReadOnly Property SpecId As Guid
            Get
                ' Every request in this class is stamped with this value.
                Return CorrespondenceProcessStatusDelete._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{11da4939-4ab1-4e1f-8fc5-2a8c0d500f02}")

    End Class

End Namespace
