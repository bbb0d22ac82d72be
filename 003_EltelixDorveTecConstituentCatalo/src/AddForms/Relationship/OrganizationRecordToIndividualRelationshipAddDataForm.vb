' Entry point for loading the add form that links an organization record to an individual. A fixed
' spec id identifies the form, and CreateLoadRequest builds a request bound to that id. LoadData
' either puts a context record id on a fresh request or takes a prepared request. Either way, it
' asks DataFormServices for the typed data object.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Imports System.CodeDom.Compiler

Namespace AddForms.Relationship

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class OrganizationRecordToIndividualRelationshipAddDataForm

        ''' <summary>
        ''' Fixed id of this form spec. SpecId exposes it, and each load request is built for it.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("c3b7246a-02b1-40ea-a263-88b06f8e31d5")

        ''' <summary>
        ''' The private constructor blocks instances, so every member is used as Shared.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                        ByVal contextRecordId As String) As OrganizationRecordToIndividualRelationshipAddDataFormData
            Dim Request As DataFormLoadRequest = CreateLoadRequest(provider)
            ' The context record id is copied onto the request unchanged, and the load is then
            ' delegated to the request overload.
            Request.ContextRecordID = contextRecordId
            Return LoadData(provider, Request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                         ByVal request As DataFormLoadRequest) As OrganizationRecordToIndividualRelationshipAddDataFormData
            Return DataFormServices.GetFormData(Of OrganizationRecordToIndividualRelationshipAddDataFormData)(provider, _
                                                                                        request)
        End Function
    End Class

End Namespace
