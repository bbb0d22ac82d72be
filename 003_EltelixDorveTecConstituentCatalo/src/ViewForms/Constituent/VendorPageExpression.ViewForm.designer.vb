Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Constituent

'DO NOT MODIFY THIS CLASS
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class VendorPageExpressionViewForm

    Private Sub New()
        'disallow access to the constructor
    End Sub

    Private Shared ReadOnly _specId As Guid = New Guid("{13487BFD-23CE-42A4-8D62-4DE5E328E6B4}")

    ''' <summary>
    ''' The specification ID of the Data Form
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Creates a new DataFormLoadRequest for the Data Form with the specified ID
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>Gets the Data Form Data for the given record</summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As VendorPageExpressionViewFormData

        DataFormServices.ValidateRecordId(recordId)

        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId

        Return LoadData(provider, request)

    End Function

    ''' <summary>Loads the Data Form Data for the given request</summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As VendorPageExpressionViewFormData
        Dim result As VendorPageExpressionViewFormData = DataFormServices.GetFormData(Of VendorPageExpressionViewFormData)(provider, request)
        Return result
    End Function

End Class

End Namespace
