' Loads the calendar view form through the platform's data form services. A request is built
' around a fixed spec id, given a record id when one is supplied, and resolved into a typed
' CalendarViewFormData.
Option Strict On
Imports System.CodeDom.Compiler

Namespace ViewForms.CalendarCatalogIDContextID
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CalendarViewForm
        ''' <summary>
        ''' Spec id carried by every request from CreateRequest; it selects which form definition
        ''' the server loads.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("e7435978-ccc2-440a-a204-e0640fd92f9d")
        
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
        ''' Checks the record id before building anything. It then creates the request, sets
        ''' RecordID, and delegates to the request overload.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As CalendarViewFormData
            Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CalendarViewForm.CreateRequest(provider)
            request.RecordID = recordId
            Return CalendarViewForm.LoadData(provider, request)
        End Function
         
        ''' <summary>
        ''' Accepts a request the caller may have changed after CreateRequest and returns the typed
        ''' data from GetFormData.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As CalendarViewFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of CalendarViewFormData)(provider, request)
        End Function
    End Class
End Namespace
