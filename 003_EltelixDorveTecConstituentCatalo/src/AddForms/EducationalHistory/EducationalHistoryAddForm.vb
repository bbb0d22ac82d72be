' Builds and runs load requests for the education history add form. CreateLoadRequest ties a
' request to the form's fixed spec id. The string overload of LoadData puts the context record on
' that request and hands it to the request overload, which asks DataFormServices to return the
' reply as an EducationalHistoryAddFormData.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.EducationalHistory
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class EducationalHistoryAddForm

    ''' <summary>
    ''' Read-only and shared by every request built here.
    ''' EducationalHistoryAddFormData.DataFormInstanceID returns it through SpecId too.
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

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As EducationalHistoryAddFormData
        Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
        ' Set after CreateLoadRequest so the spec id and provider setup come first.
        request.ContextRecordID = contextRecordId
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As EducationalHistoryAddFormData
        Return DataFormServices.GetFormData(Of EducationalHistoryAddFormData)(provider, request)
    End Function

End Class
End Namespace
