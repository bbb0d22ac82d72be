' Builds data form load requests for the 'Matching gift condition' add form and loads its data as
' MatchingGiftConditionAddFormData. Callers can pass a context record id, which is wrapped in a
' new request from CreateLoadRequest, or pass a prepared request directly; both paths end in
' DataFormServices.GetFormData.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace AddForms.MatchingGiftCondition

''' <summary>
''' Code generated helper class for form 'Matching gift condition'.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class MatchingGiftConditionAddForm

    ''' <summary>
    ''' Shared spec id used for every request built here and returned as the data class's
    ''' DataFormInstanceID.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Returns the spec id for form 'Matching gift condition'.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As MatchingGiftConditionAddFormData
        Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
        ' The context record id is set after the request is created and before it is loaded.
        request.ContextRecordID = contextRecordId
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As MatchingGiftConditionAddFormData
        Return DataFormServices.GetFormData(Of MatchingGiftConditionAddFormData)(provider, request)
    End Function

End Class

End Namespace
