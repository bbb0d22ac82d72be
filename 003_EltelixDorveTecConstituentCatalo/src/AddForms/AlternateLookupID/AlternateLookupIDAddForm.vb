' Serves as a static entry point for the alternate lookup id add form. It exposes the form's fixed
' spec id and builds a load request for that id. It returns the loaded values as
' AlternateLookupIDAddFormData. The context-record overload of LoadData creates the request, sets
' ContextRecordID and delegates to the request overload. The request overload calls
' DataFormServices.GetFormData.
Imports Eltelix.DorveTec.WebApi

Namespace AddForms.AlternateLookupID


    <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
    Public NotInheritable Class AlternateLookupIDAddForm

        ''' <summary>
        ''' AlternateLookupIDAddFormData.DataFormInstanceID returns this same value through SpecId,
        ''' so load and save agree on the spec.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("f3dd91af-50f5-4bd2-9d6d-cb46635b7204")

        ''' <summary>
        ''' The private constructor prevents instances; the class offers only Shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Dim loadRequest As ServiceProxy.DataFormLoadRequest = Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
            Return loadRequest
        End Function

        
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.AlternateLookupID.AlternateLookupIDAddFormData
            ' Builds the request for this spec, then points it at the caller's record before
            ' loading.
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = AlternateLookupIDAddForm.CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Dim addFormData As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.AlternateLookupID.AlternateLookupIDAddFormData = AlternateLookupIDAddForm.LoadData(provider, request)
            Return addFormData
        End Function

        
        ''' <summary>
        ''' Accepts a prepared request, for example one from CreateLoadRequest with extra settings,
        ''' and returns the typed form data.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.AlternateLookupID.AlternateLookupIDAddFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of AlternateLookupIDAddFormData)(provider, request)
        End Function

    End Class

End Namespace
