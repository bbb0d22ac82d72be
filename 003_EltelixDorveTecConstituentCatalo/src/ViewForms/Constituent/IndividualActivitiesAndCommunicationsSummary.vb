Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec

Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.Constituent
''' <summary>
''' Provides access to information about the Individual Activities and Communications Summary data form in the web service.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0") _
> Public NotInheritable Class IndividualActivitiesAndCommunicationsSummaryViewDataForm

    ''' <summary>
    ''' Shared and read-only, so one spec id serves every request this class builds, and callers can
    ''' only read it through SpecId.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid

    ''' <summary>
    ''' Private constructor to prevent instance creation.
    ''' </summary>
    Private Sub New()
        ' Private, so the class is used only through its shared members. It holds no per-instance
        ' state.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Returns the id of this data form.
    ''' </summary>
    ''' <value>The id of this data form.</value>
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property


    ''' <summary>
    '''	Creates a DataFormLoadRequest to load this data form.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        ' The request is bound to this form's spec id. The caller fills in the record and any
        ' other options.
        Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    '''	Loads data for an instance of the data form.
    ''' </summary>
    ''' <param name="provider">An object that provides information used to access the web server.</param>
    ''' <param name="recordId">Primary key of an instance of this data form, or Nothing for the default instance.</param>
    ''' <returns>An IndividualActivitiesAndCommunicationsSummaryViewDataFormData object.</returns>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As IndividualActivitiesAndCommunicationsSummaryViewDataFormData
        ' The record id is checked before any request is created.
        Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId

        Return LoadData(provider, request)
    End Function

    ''' <summary>
    '''	Loads data for an instance of the data form.
    ''' </summary>
    ''' <param name="provider">An object that provides information used to access the web server.</param>
    ''' <param name="request">A request object that provides parameters used to load the data form.</param>
    ''' <returns>An IndividualActivitiesAndCommunicationsSummaryViewDataFormData object.</returns>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As IndividualActivitiesAndCommunicationsSummaryViewDataFormData
        ' The request is sent as given, so a caller who builds their own request must set RecordID
        ' on it.
        Return DataFormServices.GetFormData(Of IndividualActivitiesAndCommunicationsSummaryViewDataFormData)(provider, request)
    End Function
End Class
End Namespace
