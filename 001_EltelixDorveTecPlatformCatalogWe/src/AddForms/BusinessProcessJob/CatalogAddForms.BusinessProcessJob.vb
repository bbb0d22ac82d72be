' Gives shared access to one add form fixed by a spec ID: the shared constructor registers a
' converter from the form's XML to BusinessProcessJobAddFormData, and LoadData builds a load
' request for that ID and fetches the typed data.
Namespace AddForms.BusinessProcessJob
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class BusinessProcessJobAddForm
    
    Private Shared ReadOnly _specId As System.Guid
    
    ''' <summary>
    ''' Runs once before any shared member is first used, so the converter is registered before
    ''' LoadData needs it.
    ''' </summary>
    Shared Sub New()
        _specId = New System.Guid("{2c1c118b-54b7-4164-a3f2-fedbb7d9f1d8}")
        Eltelix.DorveTec.WebAPI.DataFormServices.RegisterDataFormConverter(_specId, Function(xml As String) New BusinessProcessJobAddFormData(xml))
    End Sub
    
    ''' <summary>
    ''' Private, so no instances can be created; every member is shared.
    ''' </summary>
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
    ''' Sets the context record on a fresh request, then hands off to the request overload.
    ''' </summary>
    Public Shared Overloads Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As BusinessProcessJobAddFormData
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        request.ContextRecordID = contextRecordId
        Return LoadData(provider, request)
    End Function
    
    ''' <summary>
    ''' Accepts a request built by CreateLoadRequest and adjusted by the caller.
    ''' </summary>
    Public Shared Overloads Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BusinessProcessJobAddFormData
        Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of BusinessProcessJobAddFormData)(provider, request)
    End Function
End Class
End Namespace
