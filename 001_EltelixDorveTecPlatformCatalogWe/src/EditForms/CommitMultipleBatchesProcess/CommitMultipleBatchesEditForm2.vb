' Loads data for the CommitMultipleBatchesEditForm2 form. It holds the form's fixed spec GUID and
' turns a record ID into a load request, and DataFormServices answers that request with a typed
' CommitMultipleBatchesEditForm2Data. Callers can also build a request with CreateLoadRequest,
' adjust it, and pass it to the request overload of LoadData.
Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.CommitMultipleBatchesProcess
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class CommitMultipleBatchesEditForm2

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
    ''' <summary>
    ''' CommitMultipleBatchesEditForm2Data.DataFormInstanceID returns this same value, so loads and
    ''' saves refer to one form.
    ''' </summary>
    Private Shared ReadOnly _specId As New System.Guid("{7E2582F5-FCBF-4B0F-B59F-AEC61A5F968D}")
    'make sure this GUID is not already in use

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As CommitMultipleBatchesEditForm2Data
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        request.RecordID = recordID
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As CommitMultipleBatchesEditForm2Data
        Return DataFormServices.GetFormData(Of CommitMultipleBatchesEditForm2Data)(provider, request)
    End Function

End Class
End Namespace
