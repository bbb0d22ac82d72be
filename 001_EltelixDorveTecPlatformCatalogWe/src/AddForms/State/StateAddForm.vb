' Gives static access to the state add form. CreateLoadRequest builds a load request for the
' class's spec id, and LoadData sends it through DataFormServices.GetFormData, returning
' StateAddFormData. The private constructor leaves only these shared members in use.
Option Strict Off

Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.State
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class StateAddForm
        
        Private Shared ReadOnly _specId As System.Guid
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        ''' <summary>
        ''' Sets the context record id on a fresh request before sending it, so the id travels with
        ''' the load. Use the other overload to send a request built elsewhere.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As StateAddFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = StateAddForm.CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return StateAddForm.LoadData(provider, request)
        End Function
        
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As StateAddFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of StateAddFormData)(provider, request)
        End Function
    End Class
End Namespace
