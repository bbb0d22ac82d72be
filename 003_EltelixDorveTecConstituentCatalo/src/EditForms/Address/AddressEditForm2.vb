' Loads one data form's values from the web service for a given record: a load request is built
' for a fixed spec GUID, the record ID is set on it, and the shared form-data service returns the
' typed data.
Imports Eltelix.DorveTec.WebAPI
Imports ServiceProxies = Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.Address

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AddressEditForm2

        ''' <summary>
        ''' Every request built here targets this spec ID.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("{51213554-e117-40a8-8476-22a9fa4f53c0}")

        Private Sub New()
            ' This class is not 'newable'
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Builds the request, sets its record ID, then hands off to the request-based overload.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As AddressEditForm2Data
            Dim request As ServiceProxies.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Accepts a prepared request, so callers can adjust it beyond the record ID first.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxies.DataFormLoadRequest) As AddressEditForm2Data
            Return DataFormServices.GetFormData(Of AddressEditForm2Data)(provider, request)
        End Function

    End Class

End Namespace
