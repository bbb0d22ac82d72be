' Provides the load path for the record summary profile view form. LoadData with a record ID
' validates it, builds a request for the form's spec ID through CreateRequest and sets RecordID.
' It then passes the request to the request overload, which asks DataFormServices.GetFormData for
' a RecordSummaryProfileViewFormData.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes

Namespace ViewForms.Constituent
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RecordSummaryProfileViewForm
	
    ''' <summary>
    ''' The ID of this View Control or View Form.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid
	
    ''' <summary>
    ''' Private, so the class is used only through its Shared members.
    ''' </summary>
    Private Sub New()
        MyBase.new()
    End Sub
	
    ''' <summary>
    ''' The ID of this View Control or View Form.
    ''' </summary>
    Public Shared ReadOnly Property SpecId As Guid
        Get
            Return _specId
        End Get
    End Property
	
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As RecordSummaryProfileViewFormData

        DataFormServices.ValidateRecordId(recordId)

        Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
        ' The record ID is attached here because CreateRequest receives only the provider and the
        ' spec ID.
        request.RecordID = recordId

        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As RecordSummaryProfileViewFormData
        Return DataFormServices.GetFormData(Of RecordSummaryProfileViewFormData)(provider, request)
    End Function
End Class
End Namespace
