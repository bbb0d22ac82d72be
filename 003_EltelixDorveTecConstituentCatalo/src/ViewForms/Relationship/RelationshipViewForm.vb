Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace ViewForms.Relationship
''' <summary>
''' Shared-only wrapper for the relationship view form. Its data comes back as
''' RelationshipViewFormData.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipViewForm
''' <summary>
''' Identifies which form the service loads on each request built here.
''' </summary>
Private Shared ReadOnly _specId As New Guid("e04e5a49-a3f2-4f5b-9164-7ba5c925c740")
''' <summary>
''' Private so the class cannot be instantiated, because every member is Shared.
''' </summary>
Private Sub New()
End Sub
Public Shared ReadOnly Property SpecId As Guid
    Get
        Return _specId
    End Get
End Property
#Region "CreateRequest & LoadData methods"
''' <summary>Create view form load request</summary>
''' <param name="provider">BBAPI client wrapper</param>
Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest 
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId) 
End Function


''' <summary>Load data by RecordID</summary>
''' <param name="provider">BBAPI client wrapper</param>
''' <param name="recordId">The RecordID</param>
Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As RelationshipViewFormData 
    ' A bad record ID is rejected before a request is built.
    DataFormServices.ValidateRecordId(recordId)
    Dim loadRequest As DataFormLoadRequest = CreateRequest(provider) 
    loadRequest.RecordID = CStr(recordId)
    ' Shares the fetch path with the overload that takes a prepared request.
    Return LoadData(provider, loadRequest)
End Function


''' <summary>Load data using configured request properties</summary>
''' <param name="provider">BBAPI client wrapper</param>
''' <param name="request">A pre-configured load request</param>
Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As RelationshipViewFormData 
    Return DataFormServices.GetFormData(Of RelationshipViewFormData)(provider, request)
End Function

#End Region
End Class
End Namespace
