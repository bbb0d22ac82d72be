' Loads the data for one add data form, identified by a fixed spec GUID, through shared members
' only. CreateLoadRequest builds a request for that spec. The record-ID overload of LoadData sets
' the context record on such a request, then passes it to the request overload, which returns the
' typed form data.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Relationship
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class OrganizationRecordToStudentRelationshipAddDataForm
        Private Shared ReadOnly _specId As Guid
        
        Shared Sub New()
            ' Set once, so every request built here targets the same form spec.
            _specId = New Guid("edb148d4-0cb9-4f2e-859b-8a4b720f0527")
        End Sub
        
        ''' <summary>
        ''' The private constructor leaves only the shared members usable.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As OrganizationRecordToStudentRelationshipAddDataFormData
            Dim dataRequest As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            ' Callers needing other request settings can build the request with CreateLoadRequest
            ' and use the request overload instead.
            dataRequest.ContextRecordID = contextRecordId
            Return LoadData(provider, dataRequest)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As OrganizationRecordToStudentRelationshipAddDataFormData
            Return DataFormServices.GetFormData(Of OrganizationRecordToStudentRelationshipAddDataFormData)(provider, request)
        End Function
    End Class
End Namespace
