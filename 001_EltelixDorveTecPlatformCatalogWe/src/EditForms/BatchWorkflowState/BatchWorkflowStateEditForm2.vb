' Holds the form ID and load helpers for a second workflow-state edit form, returning
' BatchWorkflowStateEditForm2Data from DataFormServices.GetFormData.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.BatchWorkflowState

    ''' <remarks>This class is used to reference the DataForm spec ID and request methods for this EditForm type.</remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowStateEditForm2

        ''' <summary>
        ''' Only Shared members are used, so the private constructor blocks instances.
        ''' </summary>
        Private Sub New()
        End Sub

        Private Shared ReadOnly _specId As Guid

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Builds a request for SpecId, sets RecordID and delegates to the request overload, so
        ''' both overloads share one fetch path.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As BatchWorkflowStateEditForm2Data
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As BatchWorkflowStateEditForm2Data
            Return DataFormServices.GetFormData(Of BatchWorkflowStateEditForm2Data)(provider, request)
        End Function

    End Class
End Namespace
