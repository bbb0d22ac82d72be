' Entry point for loading the most recent business process status view form. It builds a load
' request tagged with a fixed spec id, optionally sets the record id, and asks DataFormServices to
' return the typed MostRecentBusinessProcessStatusViewFormData.
Option Strict On
Imports System.CodeDom.Compiler

Namespace ViewForms.BusinessProcessStatus
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class MostRecentBusinessProcessStatusViewForm
        ''' <summary>
        ''' Fixed identifier sent with each load request built by CreateRequest. The data class
        ''' reports the same value through DataFormInstanceID.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("78b7b4ef-6067-47b9-81db-28d0de962a88")
        
        ''' <summary>
        ''' The private constructor means the class is used only through its shared members.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
         
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
         
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
         
        ''' <summary>
        ''' Validates the record id before any request is built. It then sets RecordID on a fresh
        ''' request and hands it to the request overload.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As MostRecentBusinessProcessStatusViewFormData
            Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = MostRecentBusinessProcessStatusViewForm.CreateRequest(provider)
            request.RecordID = recordId
            Return MostRecentBusinessProcessStatusViewForm.LoadData(provider, request)
        End Function
         
        ''' <summary>
        ''' Lets a caller pass a request it has already adjusted; GetFormData produces the typed
        ''' result.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As MostRecentBusinessProcessStatusViewFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of MostRecentBusinessProcessStatusViewFormData)(provider, request)
        End Function
    End Class
End Namespace
