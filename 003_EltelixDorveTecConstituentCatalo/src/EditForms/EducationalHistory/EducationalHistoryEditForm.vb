Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.DataFormServices

Namespace EditForms.EducationalHistory
    ''' <summary>
    ''' Utility class for working with the EducationalHistoryEditForm data form.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class EducationalHistoryEditForm

        ''' <summary>
        ''' Private so the class is never instantiated; every member is Shared.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Gets the SpecId for this form.
        ''' </summary>
        ''' <value>The SpecId GUID.</value>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Identifies this form on the server; every request from CreateLoadRequest carries it.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("15fbe86c-dbda-4e1b-ac9c-daa7c948a80d")

        ''' <summary>
        ''' Creates a load request for this data form.
        ''' </summary>
        ''' <param name="provider">The <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider">DorveTecWebServiceProvider</see> to use when looking for ServiceClientBase implementations.</param>
        ''' <returns>A new <see cref="ServiceProxy.DataFormLoadRequest">DataFormLoadRequest</see>.</returns>
        ''' <remarks>
        ''' Use this method to create a new ServiceProxy.DataFormLoadRequest for this
        ''' form. This will ensure that the instance ID of this form and any other
        ''' necessary defaults are set correctly.
        ''' </remarks>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            ' Build load requests through here rather than by hand so the request carries this
            ' form's SpecId.
            Return CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Loads data based on record ID.
        ''' </summary>
        ''' <param name="provider">The <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider">DorveTecWebServiceProvider</see> to use when looking for ServiceClientBase implementations.</param>
        ''' <param name="recordID">The ID of the record to load. May be named differently based on the form's return key field name.</param>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As EducationalHistoryEditFormData
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            ' Overwrites whatever RecordID the new request held before the load is sent.
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Loads data.
        ''' </summary>
        ''' <param name="provider">The <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider">DorveTecWebServiceProvider</see> to use when looking for ServiceClientBase implementations.</param>
        ''' <param name="request">The <see cref="ServiceProxy.DataFormLoadRequest">DataFormLoadRequest</see> object.</param>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As EducationalHistoryEditFormData
            ' The request is sent as given, so a request built for another form's SpecId is not
            ' corrected. The reply is read as EducationalHistoryEditFormData.
            Return GetFormData(Of EducationalHistoryEditFormData)(provider, request)
        End Function

    End Class
End Namespace
