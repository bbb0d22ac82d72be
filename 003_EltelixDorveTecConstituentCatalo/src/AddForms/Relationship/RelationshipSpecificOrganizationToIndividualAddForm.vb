Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#Region "Generated Code"

Namespace AddForms.Relationship
''' <summary>
''' Represents the FormSpecDefinition for RelationshipSpecificOrganizationToIndividualAddForm
''' </summary>
''' <remarks></remarks>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipSpecificOrganizationToIndividualAddForm
    ''' <summary>
    ''' Only shared members are used, so no instance can be created.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' The load request built in CreateLoadRequest carries this spec id, so changing it points
    ''' loads at a different form definition.
    ''' </summary>
    Private Shared ReadOnly _specId As New Guid("796225d0-4d28-4493-b5c2-f0c348e58325")
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    ''' <summary>
    ''' Loads form data for a new record with the given context record id.
    ''' </summary>
    ''' <param name="provider"></param>
    ''' <param name="contextRecordId"></param>
    ''' <remarks></remarks>
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, contextRecordId As String) As RelationshipSpecificOrganizationToIndividualAddFormData
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        ' The context record id is the only value set here before the request is sent.
        request.ContextRecordID = contextRecordId
        Return LoadData(provider, request)
    End Function
    ''' <summary>
    ''' Loads form data for the record specified by the given request.
    ''' </summary>
    ''' <param name="provider"></param>
    ''' <param name="request"></param>
    ''' <remarks></remarks>
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipSpecificOrganizationToIndividualAddFormData
        ' The reply is returned as RelationshipSpecificOrganizationToIndividualAddFormData.
        Return DataFormServices.GetFormData(Of RelationshipSpecificOrganizationToIndividualAddFormData)(provider, request)
    End Function
End Class

End Namespace
#End Region
