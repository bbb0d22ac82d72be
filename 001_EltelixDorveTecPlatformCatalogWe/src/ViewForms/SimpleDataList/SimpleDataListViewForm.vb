Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.SimpleDataList

    '''<summary>
    ''' A class to load data for a data form.
    '''</summary>
    ''' <remarks>
    ''' This data form's specification RECORD ID is "b036b543-12ab-4a59-b0d2-8c2ecacaab2f"
    ''' This code may be regenerated... do not modify.
    ''' </remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SimpleDataListViewForm

        ''' <summary>
        ''' Form specification id. It is used by every request built here and returned by
        ''' SimpleDataListViewFormData.DataFormInstanceID.
        ''' </summary>
        Private Shared ReadOnly _specId As New System.Guid("b036b543-12ab-4a59-b0d2-8c2ecacaab2f")

        'Constructor marked private to prevent this static class from being instantiated.
        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Creates a request for DataFormLoad
        ''' </summary>
        ''' <param name="provider">This is the web service provider.</param>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' Returns a new request on each call. The caller can adjust it before handing it to
            ' the request overload of LoadData.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Loads data for a data related to the specified record form using the record id in a new DataFormLoadRequest.
        ''' </summary>
        ''' <param name="provider">This is the web service provider.</param>
        ''' <param name="recordId">This is the record id to be base the form load on.</param>
        ''' <returns>The form data.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SimpleDataListViewFormData
            ' The id is validated before the request is created, so an id that fails never
            ' produces a service call.
            DataFormServices.ValidateRecordId(recordId)
            Dim loadRequest As DataFormLoadRequest = CreateRequest(provider)
            loadRequest.RecordID = recordId
            Return LoadData(provider, loadRequest)
        End Function


        ''' <summary>
        ''' Loads data for a data form.
        ''' </summary>
        ''' <param name="provider">This is the web service provider.</param>
        ''' <param name="request">DataFormLoadRequest used for loading data for a data form.</param>
        ''' <returns>The form data.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As SimpleDataListViewFormData
            ' RecordID is not set by this overload. The request must already carry it.
            Return DataFormServices.GetFormData(Of SimpleDataListViewFormData)(provider, request)
        End Function

    End Class

End Namespace
