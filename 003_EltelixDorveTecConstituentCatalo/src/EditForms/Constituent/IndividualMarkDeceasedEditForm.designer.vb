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
    Public NotInheritable Class IndividualMarkDeceasedEditForm

        ' -- DesignerID: 7be83807-94b8-4f0e-8d8b-77ac16b6faa2
        Private Sub New()
        End Sub

        Private Shared ReadOnly _specId As Guid = New Guid("7BE83807-94B8-4F0E-8D8B-77AC16B6FAA2")

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property


        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As IndividualMarkDeceasedEditFormData
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As IndividualMarkDeceasedEditFormData
            Return DataFormServices.GetFormData(Of IndividualMarkDeceasedEditFormData)(provider, request)
        End Function


    End Class
End Namespace
