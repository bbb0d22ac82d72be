' Gives static access to the SQL view spec add form. CreateLoadRequest builds a load request from
' a service provider and the class's spec id. The LoadData overloads send such a request through
' DataFormServices.GetFormData and return the typed SQLViewSpecAddDataFormData. The private
' constructor means the class is used only through its shared members.
Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.SqlView
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SQLViewSpecAddDataForm
        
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
        ''' A convenience path that builds the default request and delegates to the overload below.
        ''' A caller who needs to adjust the request first should build it with CreateLoadRequest.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As SQLViewSpecAddDataFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = SQLViewSpecAddDataForm.CreateLoadRequest(provider)
            Return SQLViewSpecAddDataForm.LoadData(provider, request)
        End Function
        
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As SQLViewSpecAddDataFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of SQLViewSpecAddDataFormData)(provider, request)
        End Function
    End Class
End Namespace
