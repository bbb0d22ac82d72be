' Loads the data for a KPI instance edit form from the web service. A load request is built for
' the form's spec identifier, given a record ID, and passed to DataFormServices.GetFormData, which
' returns it typed as KpiInstanceEditFormData. The class has only shared members and a private
' constructor, so it is never instantiated.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Namespace EditForms.KPIInstance
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class KpiInstanceEditForm
        
        Private Shared ReadOnly _specId As System.Guid
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Exposes the same identifier that CreateLoadRequest passes to
        ''' DataFormServices.CreateDataFormLoadRequest.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        ''' <summary>
        ''' Convenience overload that builds the request, sets its record ID, then hands it to the
        ''' request-based overload below.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As KpiInstanceEditFormData
            Dim request = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As KpiInstanceEditFormData
            Return DataFormServices.GetFormData(Of KpiInstanceEditFormData)(provider, request)
        End Function
    End Class
End Namespace
