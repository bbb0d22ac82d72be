Option Strict Off
Option Explicit On


Imports System.ComponentModel
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Relationship

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualRecordToIndividualRelationshipAddDataForm
    Private Shared ReadOnly _specId As System.Guid = New Guid("c02c3044-cad7-4967-84c0-7ebe3f31a31d")

    Private Sub New()
        ' prevent instantiation
    End Sub

    Public Shared ReadOnly Property SpecId As Guid
        Get
            Return _specId
        End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As IndividualRecordToIndividualRelationshipAddDataFormData
        Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
        request.ContextRecordID = contextRecordId
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As IndividualRecordToIndividualRelationshipAddDataFormData
        Return DataFormServices.GetFormData(Of IndividualRecordToIndividualRelationshipAddDataFormData)(provider, request)
    End Function

End Class


End Namespace
