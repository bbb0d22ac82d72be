' Shared helpers load ImportSelectionEditDataFormData. CreateLoadRequest builds a request for this
' form's spec ID. The recordID overload stamps the record onto that request. The request overload
' fetches the data and returns it typed through DataFormServices.GetFormData.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.ImportSelectionProcess
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ImportSelectionEditDataForm
        
        Private Shared ReadOnly _specId As System.Guid
        
        ''' <summary>
        ''' The private constructor prevents instances; every member is Shared.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        ''' <summary>
        ''' Builds a fresh request on each call. A caller using the request overload directly must
        ''' set RecordID itself.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ImportSelectionEditDataFormData
            Dim request As DataFormLoadRequest
            
            request = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ImportSelectionEditDataFormData
            Return DataFormServices.GetFormData(Of ImportSelectionEditDataFormData)(provider, request)
        End Function
    End Class
End Namespace
