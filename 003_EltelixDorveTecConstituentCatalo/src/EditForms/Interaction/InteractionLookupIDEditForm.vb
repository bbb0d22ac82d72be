' Static entry point for loading the interaction lookup ID edit form. It builds a load request
' keyed by SpecId, sets the record ID on it, and asks DataFormServices for a typed
' InteractionLookupIDEditFormData. The recordID overload builds the request and forwards to the
' request overload.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.Interaction

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionLookupIDEditForm

    Private Shared ReadOnly _specId As Guid

    ''' <summary>
    ''' Constructor is private because all members are shared.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId As Guid
        Get
            Return _specId
        End Get
    End Property

    Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As InteractionLookupIDEditFormData
        Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
        ' The request from CreateLoadRequest names only the form; the record to load is added
        ' here, before the fetch.
        request.RecordID = recordID
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As InteractionLookupIDEditFormData
        Return DataFormServices.GetFormData(Of InteractionLookupIDEditFormData)(provider, request)
    End Function

End Class

End Namespace
