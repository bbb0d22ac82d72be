Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.ConstituentBatchRow

    ''' <summary>
    ''' Edit Form for the Constituent Batch Row business object. This form is used to manipulate constituent
    ''' demographics and bio information.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentBatchRowEditForm4
        ''' <summary>
        ''' Every load request is built from this ID, so changing it makes LoadData fetch a
        ''' different data form.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("{C8552BA8-A3F2-404b-929F-39E5D1400A3D}")

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Create a new DataFormLoadRequest object to load edit form data corresponding to the
        ''' DataFormConfiguration.Id of the ConstituentBatchRowEditForm4 data form. 
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' Each call returns a new request, so callers can set fields on it before passing it
            ' to LoadData.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Loads the data structure corresponding to the ConstituentBatchRowEditForm4 data form
        ''' </summary>
        ''' <param name="recordID">
        ''' The ID of the existing record to load.
        ''' </param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentBatchRowEditForm4Data
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            ' RecordID is the only field set here; every other request setting comes from
            ' CreateLoadRequest.
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Loads the data structure corresponding to the ConstituentBatchRowEditForm4 data form, using
        ''' the supplied DataFormLoadRequest object
        ''' </summary>
        ''' <param name="request">
        ''' A DataFormLoadRequest object containing the request details
        ''' </param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentBatchRowEditForm4Data
            ' The returned data is typed as ConstituentBatchRowEditForm4Data whatever form the
            ' request's ID names.
            Return DataFormServices.GetFormData(Of ConstituentBatchRowEditForm4Data)(provider, request)
        End Function

    End Class

End Namespace
