' Loads the data for one edit form through the web service. The shared spec ID picks the form, and
' CreateLoadRequest builds a load request from it. The record-ID overload of LoadData fills in
' that request and passes it to the request overload, which returns the typed form data.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Relationship
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipOrganizationToIndividualEditForm3

        Private Shared ReadOnly _specId As New Guid("!!291!!")

        ''' <summary>
        ''' The private constructor stops instances from being created, so callers use only the
        ''' shared members.
        ''' </summary>
        Private Sub New()
        End Sub 'New

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property 'SpecId

        Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function 'CreateLoadRequest

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As RelationshipOrganizationToIndividualEditForm3Data
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            ' The request built from the spec ID is told which record to load before it is sent.
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function 'LoadData

        ''' <summary>
        ''' A caller can build a request with CreateLoadRequest, change it, and pass it here instead
        ''' of only a record ID.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As RelationshipOrganizationToIndividualEditForm3Data
            Return DataFormServices.GetFormData(Of RelationshipOrganizationToIndividualEditForm3Data)(provider, request)
        End Function 'LoadData

    End Class
End Namespace
