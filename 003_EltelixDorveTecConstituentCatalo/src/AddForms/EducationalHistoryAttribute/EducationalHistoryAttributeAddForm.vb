' Builds and runs load requests for the education history attribute add form. CreateLoadRequest
' ties a request to the form's fixed spec id. The string overload of LoadData puts the context
' record on that request and passes it to the request overload, which asks DataFormServices to
' return the reply as an EducationalHistoryAttributeAddFormData.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.EducationalHistoryAttribute
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class EducationalHistoryAttributeAddForm

    ''' <summary>
    ''' Read-only and shared by every request this class builds.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("")

    ''' <summary>
    ''' Private, so the class is used only through its shared members.
    ''' </summary>
    Private Sub New()
        MyBase.New()
    End Sub

    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As EducationalHistoryAttributeAddFormData
        Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
        ' Set only after CreateLoadRequest has built the request for this form's spec id.
        request.ContextRecordID = contextRecordId
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As EducationalHistoryAttributeAddFormData
        Return DataFormServices.GetFormData(Of EducationalHistoryAttributeAddFormData)(provider, request)
    End Function

End Class
End Namespace
