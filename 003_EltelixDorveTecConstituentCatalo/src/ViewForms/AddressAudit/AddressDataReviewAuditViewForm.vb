' Loads another view form's data either by record id or from a prepared request, and returns it as
' AddressDataReviewAuditViewFormData. Both paths go through DataFormServices, and the record id
' path always uses this class's shared spec id.
Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI


Namespace ViewForms.AddressAudit
    
    ''' <summary>
    ''' Shared-only gateway; its private constructor prevents instances.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class AddressDataReviewAuditViewForm
        
        ''' <summary>
        ''' One fixed spec id for all requests built by CreateRequest, also exposed through SpecId.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        
        Private Sub New()
            
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        ''' <summary>
        ''' The id is validated before a request is built, so a rejected id never reaches the
        ''' provider. It then becomes the request's RecordID before delegating.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AddressDataReviewAuditViewFormData
            
            Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
            
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId
            
            Return LoadData(provider, request)
        End Function
        
        ''' <summary>
        ''' Uses the request as given, without comparing its form id to _specId in this method, and
        ''' reads the reply as AddressDataReviewAuditViewFormData.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As AddressDataReviewAuditViewFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of AddressDataReviewAuditViewFormData)(provider, request)
        End Function
    End Class
End Namespace
