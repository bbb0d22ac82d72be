Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Constituent

    ''' <summary>
    ''' Holds only shared members for the add organization form. The private constructor means it is
    ''' never instantiated.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class OrganizationRecordAddDataForm
        Private Shared ReadOnly _specId As Guid

        Private Sub New()
        End Sub

        ''' <summary>
        ''' The add data form's specification ID.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return OrganizationRecordAddDataForm._specId
            End Get
        End Property

        ''' <summary>
        ''' Creates a load request for the data form.
        ''' </summary>
        ''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider" /> that will be used to make web service calls to retrieve the data.</param>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, OrganizationRecordAddDataForm._specId)
        End Function

        ''' <summary>
        ''' Loads initial data into an <see cref="OrganizationRecordAddDataFormData" /> object using a new Request.
        ''' </summary>
        ''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider" /> that will be used to make web service calls to retrieve the data.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As OrganizationRecordAddDataFormData
            ' Unlike the merger form's LoadData, this one takes no context record ID. The request
            ' goes out exactly as CreateLoadRequest built it.
            Dim request As ServiceProxy.DataFormLoadRequest = OrganizationRecordAddDataForm.CreateLoadRequest(provider)
            Return OrganizationRecordAddDataForm.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Loads initial data into an <see cref="OrganizationRecordAddDataFormData" /> object using an existing Request.
        ''' </summary>
        ''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider" /> that will be used to make web service calls to retrieve the data.</param>
        ''' <param name="request">The <see cref="ServiceProxy.DataFormLoadRequest" /> contains details about how the Data Form is to be loaded like Context Record ID.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As OrganizationRecordAddDataFormData
            Return DataFormServices.GetFormData(Of OrganizationRecordAddDataFormData)(provider, request)
        End Function

        Shared Sub New()
            ' Set in the shared constructor before SpecId or CreateLoadRequest first run. Every
            ' request from this class targets this ID.
            OrganizationRecordAddDataForm._specId = New Guid("{1D386960-D909-4992-A36B-6507555CA5B7}")
        End Sub
    End Class
End Namespace
