Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.SmartField

    '''<summary>
    ''' A class to load data for a data form.
    '''</summary>
    ''' <remarks>
    ''' This data form's specification RECORD ID is "3d77671d-ef2c-4c8f-90e2-0ceebe4da2dd"
    ''' This code may be regenerated... do not modify.
    ''' </remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SmartFieldInstanceViewForm

        ''' <summary>
        ''' Id of the form specification. It is sent in every request from CreateRequest and
        ''' returned by SmartFieldInstanceViewFormData.DataFormInstanceID.
        ''' </summary>
        Private Shared ReadOnly _specId As New System.Guid("3d77671d-ef2c-4c8f-90e2-0ceebe4da2dd")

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
            ' Each call builds a separate request, which the caller may change before passing it
            ' to the request overload of LoadData.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Loads data for a data related to the specified record form using the record id in a new DataFormLoadRequest.
        ''' </summary>
        ''' <param name="provider">This is the web service provider.</param>
        ''' <param name="recordId">This is the record id to be base the form load on.</param>
        ''' <returns>The form data.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SmartFieldInstanceViewFormData
            ' Checked before any request is made, so an id that fails stops here.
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
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As SmartFieldInstanceViewFormData
            ' This overload leaves RecordID as the caller set it.
            Return DataFormServices.GetFormData(Of SmartFieldInstanceViewFormData)(provider, request)
        End Function

    End Class

End Namespace
