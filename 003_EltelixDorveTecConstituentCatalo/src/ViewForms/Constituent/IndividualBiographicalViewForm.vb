#If Not AddAsReference Then
Option Explicit On
Option Strict On


#Region "Imports"
Imports Eltelix.DorveTec.WebAPI
#End Region

Namespace ViewForms.Constituent

    ''' <summary>
    ''' This class contains services for loading the data of this view form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualBiographicalViewForm

        ''' <summary>
        ''' The spec id of the form definition at design time.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid

        ''' <summary>
        ''' Prevent instantiation of this class.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Gets the unique identifier for this design time form.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Creates a load request for a new form instance based on the design time form.
        ''' </summary>
        ''' <param name="provider"></param>
        ''' <returns></returns>
        ''' <remarks>
        ''' The caller is expected to populate the <see cref="ServiceProxy.DataFormRequest.Context">context</see> property of the
        ''' returned object before making the request. The context values are specific to
        ''' the target design time form.
        ''' In addition to the context request, the <see cref="ServiceProxy.DataFormLoadRequest.RecordID">record id</see>
        ''' may be specified or left as null depending upon the nature of the data
        ''' that the design time form presents.
        ''' </remarks>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest

          ' The returned request carries only the spec id. Context and record id are left for the
          ' caller to set.
          Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Loads form data using a default view form data instance.
        ''' </summary>
        ''' <param name="provider">The web service provider.</param>
        ''' <param name="recordId">The record id used to load the form.</param>
        ''' <returns></returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As IndividualBiographicalViewFormData

          ' The record id is checked before any request is built. This overload sets only
          ' RecordID, so a load that needs context values must go through the request overload.
          DataFormServices.ValidateRecordId(recordId)
          Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
          request.RecordID = recordId
          Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Loading the default data form information for a view.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As IndividualBiographicalViewFormData

          ' The type argument fixes the class that the reply is read into.
          Return DataFormServices.GetFormData(Of IndividualBiographicalViewFormData)(provider, request)
        End Function

    End Class

End Namespace

#End If
