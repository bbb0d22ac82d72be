' Static entry point for loading a constituent media link through the data form service.
' CreateLoadRequest binds a request to this form's spec ID, and LoadData(recordID) stamps the
' record onto it. LoadData(request) then asks DataFormServices.GetFormData for a
' ConstituentMediaLinkEditFormData.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Namespace EditForms.ConstituentMediaLink
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentMediaLinkEditForm
        Private Sub New()
            ' Prevent creating an instance of this class since it only contains static members.
        End Sub
        ''' <summary>
        ''' Used by every request this class creates through CreateLoadRequest.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentMediaLinkEditFormData
            Dim request As DataFormLoadRequest
            request = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function
        ''' <summary>
        ''' Use this overload to adjust the request beyond its record ID before the load.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentMediaLinkEditFormData
            Return DataFormServices.GetFormData(Of ConstituentMediaLinkEditFormData)(provider, request)
        End Function
    End Class
End Namespace
