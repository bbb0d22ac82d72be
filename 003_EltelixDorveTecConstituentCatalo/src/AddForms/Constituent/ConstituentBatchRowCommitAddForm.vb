#Region "Namespaces"

Option Explicit On
Option Strict On

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddFormCodes
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#End Region ' Namespace

Namespace AddForms.Constituent
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentBatchRowCommitAddForm

    Private Sub New()
        Return
    End Sub

    ' The data form spec ID.
    Private Shared ReadOnly _specId As Guid = New Guid(ConstituentCodes.WebClientSpecifications.ConstituentBatchRowCommitAddForm)

    ' Public Read-Only Properties
    Public Shared ReadOnly Property SpecId As Guid
        Get
            ' The Guid is built once from ConstituentCodes.WebClientSpecifications when the class
            ' is first used. Text that is not a valid GUID makes that first use fail.
            Return _specId
        End Get
    End Property  ' SpecId

    ' Creates the form data load request that will be used to loade the form
    ' the load request is returned so the application is free to modify the
    ' load parameters.
    Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        ' Only builds the request. Nothing is sent to the server until LoadData is called.
        Dim loadRequest As DataFormLoadRequest = DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        Return loadRequest
    End Function  ' CreateLoadRequest


    ' Loads the form data using the default form load parameters.
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider) As ConstituentBatchRowCommitAddFormData
        ' Sends the default request unchanged. Callers needing other load parameters should use
        ' CreateLoadRequest and the two-argument overload.
        Dim loadRequest As DataFormLoadRequest = CreateLoadRequest(provider)
        Return LoadData(provider, loadRequest)
    End Function  ' LoadData


    ' Loads the form data with the load parameters contained in the load request
    ' parameter.
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As ConstituentBatchRowCommitAddFormData
        Return DataFormServices.GetFormData(Of ConstituentBatchRowCommitAddFormData)(provider, request)
    End Function  ' LoadData


End Class  ' ConstituentBatchRowCommitAddForm
End Namespace
