' Gives static access to the add form for browsing ad hoc query results as a task.
' CreateLoadRequest pairs a service provider with the class's spec id. LoadData sends the request
' through DataFormServices.GetFormData and returns BrowseAdHocQueryResultsTaskAddData. The private
' constructor means the class cannot be instantiated.
Option Strict Off

Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Task
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class BrowseAdHocQueryResultsTaskAdd
        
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
        ''' Copies the context record id onto a freshly built request, then delegates to the
        ''' overload that sends it.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As BrowseAdHocQueryResultsTaskAddData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = BrowseAdHocQueryResultsTaskAdd.CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return BrowseAdHocQueryResultsTaskAdd.LoadData(provider, request)
        End Function
        
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BrowseAdHocQueryResultsTaskAddData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of BrowseAdHocQueryResultsTaskAddData)(provider, request)
        End Function
    End Class
End Namespace
