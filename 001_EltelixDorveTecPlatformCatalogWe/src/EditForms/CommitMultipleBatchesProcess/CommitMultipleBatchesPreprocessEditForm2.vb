' Loads data for the CommitMultipleBatchesPreprocessEditForm2 form. It holds that form's fixed
' spec GUID and turns a record ID into a load request, and DataFormServices answers with a typed
' CommitMultipleBatchesPreprocessEditForm2Data. A caller that needs to change the request first
' can use CreateLoadRequest and then the request overload.
Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.CommitMultipleBatchesProcess
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class CommitMultipleBatchesPreprocessEditForm2

    ''' <summary>
    ''' The private constructor means no instance is ever created; every member is Shared.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
        'make sure this GUID is not already in use
    End Property
    Private Shared ReadOnly _specId As New System.Guid("{FDA2BEFE-4C43-426D-B132-B2BE6701C360}")
    'make sure this GUID is not already in use

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Builds a request from this form's GUID and adds the record ID, then reuses the request
    ''' overload so both paths load the same way.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As CommitMultipleBatchesPreprocessEditForm2Data
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        request.RecordID = recordID
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As CommitMultipleBatchesPreprocessEditForm2Data
        Return DataFormServices.GetFormData(Of CommitMultipleBatchesPreprocessEditForm2Data)(provider, request)
    End Function

End Class
End Namespace
