' Builds and runs data form load requests for one fixed spec ID, so a caller can fetch a record's
' form data either from just its record ID or from a request it has already prepared.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Relationship
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToOrganizationEditForm2
        Private Shared ReadOnly _specId As New Guid("{475228DC-1101-497B-9F5C-09C8E3DE4D55}")

        ''' <summary>
        ''' The private constructor, with only shared members, means the class is never
        ''' instantiated.
        ''' </summary>
        Private Sub New()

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
        ''' Builds the request through CreateLoadRequest, sets its RecordID, then hands it to the
        ''' request overload, so both paths share one fetch.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RelationshipIndividualToOrganizationEditForm2Data
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipIndividualToOrganizationEditForm2Data
            Return DataFormServices.GetFormData(Of RelationshipIndividualToOrganizationEditForm2Data)(provider, request)
        End Function
    End Class
End Namespace
