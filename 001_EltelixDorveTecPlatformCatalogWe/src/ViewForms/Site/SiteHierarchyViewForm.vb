Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Site

    '''<summary>
    ''' A class to load data for a data form.
    '''</summary>
    ''' <remarks>
    ''' This data form's specification RECORD ID is "4a3aaad7-89ac-4403-bd3d-c1c1e230b42f"
    ''' This code may be regenerated... do not modify.
    ''' </remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SiteHierarchyViewForm

        ''' <summary>
        ''' Identifies this form's specification to the service. Every request built here carries
        ''' it, and SiteHierarchyViewFormData reports the same value as its DataFormInstanceID.
        ''' </summary>
        Private Shared ReadOnly _specId As New System.Guid("4a3aaad7-89ac-4403-bd3d-c1c1e230b42f")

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
            ' Each call returns a new request, so a caller can set further fields on it before
            ' passing it to the request overload of LoadData.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Loads data for a data related to the specified record form using the record id in a new DataFormLoadRequest.
        ''' </summary>
        ''' <param name="provider">This is the web service provider.</param>
        ''' <param name="recordId">This is the record id to be base the form load on.</param>
        ''' <returns>The form data.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SiteHierarchyViewFormData
            ' The id is checked before any request is built, so an id that is refused here never
            ' reaches the service.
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
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As SiteHierarchyViewFormData
            ' The request is sent as given. RecordID is not set here, so callers of this overload
            ' must supply it.
            Return DataFormServices.GetFormData(Of SiteHierarchyViewFormData)(provider, request)
        End Function

    End Class

End Namespace
