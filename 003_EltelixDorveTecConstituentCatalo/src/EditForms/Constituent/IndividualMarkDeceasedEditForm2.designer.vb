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
    Public NotInheritable Class IndividualMarkDeceasedEditForm2

        ' -- DesignerID: bf98c064-5784-4eec-92ee-1b82dd2f5de2
        Private Sub New()
        End Sub

        Private Shared ReadOnly _specId As Guid = New Guid("BF98C064-5784-4EEC-92EE-1B82DD2F5DE2")

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property


        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As IndividualMarkDeceasedEditForm2Data
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As IndividualMarkDeceasedEditForm2Data
            Return DataFormServices.GetFormData(Of IndividualMarkDeceasedEditForm2Data)(provider, request)
        End Function


    End Class
End Namespace
