' Provides the load side of the response order form. The shared SpecId identifies the form,
' CreateLoadRequest builds a request for it, and the LoadData overloads fetch the data as
' ResponseOrderFormData through DataFormServices.GetFormData.
Option Strict On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ResponseCategory
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ResponseOrderForm
        
        Private Shared ReadOnly _specId As System.Guid
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' The returned request carries only the spec. RecordID must be set before loading, as the
        ''' string LoadData overload does.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        ''' <summary>
        ''' Both overloads end in the same GetFormData call. This one only sets RecordID on a fresh
        ''' request first.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As ResponseOrderFormData
            Dim dataFormLoadRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ResponseOrderForm.CreateLoadRequest(provider)
            dataFormLoadRequest.RecordID = recordID
            Return ResponseOrderForm.LoadData(provider, dataFormLoadRequest)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ResponseOrderFormData
            Dim response As ResponseOrderFormData = DataFormServices.GetFormData(Of ResponseOrderFormData)(provider, request)
            Return response
        End Function
    End Class
    
End Namespace
