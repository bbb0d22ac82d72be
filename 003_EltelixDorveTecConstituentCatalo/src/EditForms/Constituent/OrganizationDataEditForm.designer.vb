#Region "Option Strict / Explicit"
    Option Strict On
    Option Explicit On
#End Region

#Region "Imports statements"
    Imports Eltelix.DorveTec.WebAPI
    Imports Eltelix.DorveTec.WebAPI.ServiceProxy
    Imports Eltelix.DorveTec.XmlTypes.DataForms
#End Region

Namespace EditForms.Constituent

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class OrganizationDataEditForm

        ' -- DesignerID: c370bb40-8518-4283-b111-7fc93b3de7f4
        Private Sub New()
        End Sub

        Private Shared ReadOnly _specId As Guid = New Guid("C370BB40-8518-4283-B111-7FC93B3DE7F4")

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property


        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As OrganizationDataEditFormData
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As OrganizationDataEditFormData
            Return DataFormServices.GetFormData(Of OrganizationDataEditFormData)(provider, request)
        End Function


    End Class
End Namespace
