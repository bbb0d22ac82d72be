' Loads the stored values of one edit form, fixed by a spec id, for a given record. Callers either
' pass a record id, which is put into a new load request, or pass a request they built, and both
' paths end in one typed GetFormData call.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.ConstituentBatchRow
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentBatchRowEditForm10
        Private Shared ReadOnly _specId As Guid

        Shared Sub New()
            ' Set once when the type is first used, so every request this class builds targets the
            ' same form spec.
            _specId = New Guid("735c1459-cfbd-4798-b11c-134d509d2bba")
        End Sub

        ''' <summary>
        ''' Private, so the class is used only through its shared members.
        ''' </summary>
        Private Sub New()
            ' constructor is unaccessible
        End Sub

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Builds the request and then hands it to the request overload, so the actual fetch lives
        ''' in one place.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As ConstituentBatchRowEditForm10Data
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As ConstituentBatchRowEditForm10Data
            Return DataFormServices.GetFormData(Of ConstituentBatchRowEditForm10Data)(provider, request)
        End Function

    End Class
End Namespace
