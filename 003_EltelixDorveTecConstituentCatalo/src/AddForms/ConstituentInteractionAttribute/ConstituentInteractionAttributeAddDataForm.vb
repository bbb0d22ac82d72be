' Gives callers a one-step way to fetch the interaction attribute add form's starting data for a
' context record. CreateLoadRequest builds a request for the fixed spec id. The contextRecordId
' overload of LoadData sets the record id on it, and the request overload passes it to
' DataFormServices.GetFormData, which returns a ConstituentInteractionAttributeAddDataFormData.
Imports Eltelix.DorveTec.WebApi
Namespace AddForms.ConstituentInteractionAttribute
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionAttributeAddDataForm

    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{a09ded15-4980-4f71-8cf9-5daf04681a69}")

    ''' <summary>
    ''' Private constructor, because the class only carries shared members.
    ''' </summary>
    Private Sub New()
    End Sub
    
    Public Shared ReadOnly Property SpecId As System.Guid
        Get
            Return _specId
        End Get
    End Property

    Public Shared Function CreateLoadRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider , _specId)
    End Function

    Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeAddDataFormData
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        ' The record id is set after the request is built; callers who use the request overload
        ' directly set ContextRecordID themselves if they need one.
        request.ContextRecordID = contextRecordId
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeAddDataFormData
        Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeAddDataFormData)(provider, request)
    End Function
End Class
End Namespace
