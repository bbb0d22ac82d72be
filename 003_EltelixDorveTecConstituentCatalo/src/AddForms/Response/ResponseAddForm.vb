' Static loader for a response add form: it builds load requests tagged with the form's spec id
' and returns the filled ResponseAddFormData from DataFormServices.GetFormData.
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Response
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ResponseAddForm
        
        Private Shared ReadOnly _specId As System.Guid
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, ResponseAddForm._specId)
        End Function
        
        ''' <summary>
        ''' Sets ContextRecordID on a new request, then uses the request overload, so both overloads
        ''' share the same GetFormData call.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ResponseAddFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ResponseAddForm.CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return ResponseAddForm.LoadData(provider, request)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ResponseAddFormData
            Return DataFormServices.GetFormData(Of ResponseAddFormData)(provider, request)
        End Function
    End Class
End Namespace
