#Region "summary"

'    INACTIVE comment
'    
'    Summary of user interface changes
'        Form at a Glance
'            Provides means to record the date a constituent record is made inactive and the reason.
'            This page displays if the constituent has been made inactive

'        This form is converted.


#End Region

#Region "imports"

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace ViewForms.Constituent

''' <summary>
''' <para><c>Summary information.</c></para>
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInactiveDetailViewForm

    ''' <summary>
    ''' <para>Private constructor</para>
    ''' </summary>
    Private Sub New()
    End Sub

   ''' <summary>
   ''' Every request built by CreateRequest carries this id. ConstituentInactiveDetailViewFormData
   ''' reports it as its DataFormInstanceID, so the two must stay one value.
   ''' </summary>
   Private Shared ReadOnly _specId As System.Guid = new System.Guid("{32007D15-8F37-4148-B003-C2862ED169EC}")

    ''' <summary>
    ''' <para>The public guid identifier of this view form.</para>
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' <para>Creates a DataFormLoadRequest for the ConstituentInactiveDetailViewForm view form.</para>
    ''' </summary>
    ''' <param name="provider">The service provider implementation. Must contain a valid ClientAppInfo object.</param>
    ''' <returns>A new DataFormLoadRequest with required header values set.</returns>
    ''' <remarks>Convenience method to create a CLR object needed for the Web API service calls.</remarks>
    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        ' Only the spec id is set here. RecordID is set by the caller, or by the recordId overload
        ' of LoadData.
        Return DataFormServices.CreateDataFormLoadRequest (provider, _specId)
    End Function

   ''' <summary>
   ''' <para>Loads ConstituentInactiveDetailViewFormData for the specified record identifier using the default provider implementation.</para>
   ''' </summary>
   ''' <param name="provider">The service provider implementation. Must contain a valid ClientAppInfo object.</param>
   ''' <param name="recordId">The record id to load from.</param>
   ''' <returns>A filled ConstituentInactiveDetailViewFormData.</returns>
   ''' <remarks>Convenience method to help creating and making the data form services call.</remarks>
   Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentInactiveDetailViewFormData

      ' Validate required inputs
      DataFormServices.ValidateRecordId(recordId)

      ' Validation has already run, so a request is only created for an id that passed
      ' ValidateRecordId.
      Dim request As DataFormLoadRequest = CreateRequest(provider)
      request.RecordID = recordId
      ' Both overloads end in the same GetFormData call, so they load identically.
      Return LoadData(provider, request)
   End Function

   ''' <summary>
   ''' <para>Loads ConstituentInactiveDetailViewFormData for the specified request object using the default provider implementation.</para>
   ''' </summary>
   ''' <param name="provider">The service provider implementation. Must contain a valid ClientAppInfo object.</param>
   ''' <param name="request">The DataFormLoadRequest to use to load the ConstituentInactiveDetailViewFormData object.</param>
   ''' <returns>A filled ConstituentInactiveDetailViewFormData.</returns>
   ''' <remarks>Convenience method to help creating and making the data form services call.</remarks>
   Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentInactiveDetailViewFormData

      Return DataFormServices.GetFormData(Of ConstituentInactiveDetailViewFormData)(provider, request)
   End Function


End Class
End Namespace
