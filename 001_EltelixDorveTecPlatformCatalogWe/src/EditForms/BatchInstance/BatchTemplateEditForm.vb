' Offers shared entry points for loading the batch template edit form. CreateLoadRequest builds a
' load request tied to the form's spec id. The string LoadData overload adds the record id and
' passes the request to the other overload, which asks DataFormServices for the data already
' converted to BatchTemplateEditFormData. The private constructor keeps the class from being
' instantiated.
Option Explicit On
Option Strict On

#If TARGET_DB <> "INMEMORY" Then
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.BatchInstance
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchTemplateEditForm

    ''' <summary>
    ''' Shared and read-only, so only an initializer or a shared constructor can set it, and every
    ''' request uses the same value.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid

    Private Sub New()
        'Do not create instances.
    End Sub

    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As BatchTemplateEditFormData
        Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        request.RecordID = recordID
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As BatchTemplateEditFormData
        Return DataFormServices.GetFormData(Of BatchTemplateEditFormData)(provider, request)
    End Function

End Class
End Namespace
#End If
