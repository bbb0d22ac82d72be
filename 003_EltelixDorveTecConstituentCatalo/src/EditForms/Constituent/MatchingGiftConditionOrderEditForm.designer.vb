#Region "Option Strict / Explicit"
    Option Strict On
    Option Explicit On
#End Region

#Region "Imports statements"
    Imports Eltelix.DorveTec.WebAPI
    Imports Eltelix.DorveTec.WebAPI.ServiceProxy
    Imports Eltelix.DorveTec.XmlTypes.DataForms
    Imports System.Collections.Generic
#End Region

Namespace EditForms.Constituent

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class MatchingGiftConditionOrderEditForm

        ' -- DesignerID: c7ea1a0c-8a51-4492-8d73-eaa05eb36ea2
        Private Sub New()
        End Sub

        Private Shared ReadOnly _specId As Guid = New Guid("C7EA1A0C-8A51-4492-8D73-EAA05EB36EA2")

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property


        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As MatchingGiftConditionOrderEditFormData
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As MatchingGiftConditionOrderEditFormData
            Return DataFormServices.GetFormData(Of MatchingGiftConditionOrderEditFormData)(provider, request)
        End Function

    End Class
End Namespace
