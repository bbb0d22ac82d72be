#Region "summary"

'    HISTORY comment
'    
'    Summary of user interface changes
'        General
'            The page label has been updated from Bio/bio to History.
'            Several tabs have been removed and information has been incorporated into a single, expanded, screening section, which can be invoked using binoculars on the resultant view page.
'            Mail and data services are now part of system administration and are performed on wizards.
'            The expansion toggle for each section has been removed in favor of incremental rows.
'            Alpha Search Pages (quick find facility):  These pages now open with mini-bio information and links which provide a screening tool before invoking the full bio page.
'        Page Expression   

'        This form is converted.

'        Form at a Glance
'            Populates additional, commonly requested information including ability to add spouse link.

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
Public NotInheritable Class ConstituentHistoryViewForm

    ''' <summary>
    ''' <para>Private constructor</para>
    ''' </summary>
    Private Sub New()
    End Sub

   ''' <summary>
   ''' Every request built by CreateRequest carries this id. ConstituentHistoryViewFormData reports
   ''' it as its DataFormInstanceID, so changing it changes which form both refer to.
   ''' </summary>
   Private Shared ReadOnly _specId As System.Guid = new System.Guid("{EF33A339-DD93-446D-AEA0-DCE81DBE6FCE}")

    ''' <summary>
    ''' <para>The public guid identifier of this view form.</para>
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' <para>Creates a DataFormLoadRequest for the ConstituentHistoryViewForm view form.</para>
    ''' </summary>
    ''' <param name="provider">The service provider implementation. Must contain a valid ClientAppInfo object.</param>
    ''' <returns>A new DataFormLoadRequest with required header values set.</returns>
    ''' <remarks>Convenience method to create a CLR object needed for the Web API service calls.</remarks>
    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        ' Only the spec id is set. The caller, or the recordId overload of LoadData, supplies the
        ' record id.
        Return DataFormServices.CreateDataFormLoadRequest (provider, _specId)
    End Function

   ''' <summary>
   ''' <para>Loads ConstituentHistoryViewFormData for the specified record identifier using the default provider implementation.</para>
   ''' </summary>
   ''' <param name="provider">The service provider implementation. Must contain a valid ClientAppInfo object.</param>
   ''' <param name="recordId">The record id to load from.</param>
   ''' <returns>A filled ConstituentHistoryViewFormData.</returns>
   ''' <remarks>Convenience method to help creating and making the data form services call.</remarks>
   Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentHistoryViewFormData

      ' Validate required inputs
      DataFormServices.ValidateRecordId(recordId)

      ' The record id has already passed ValidateRecordId, so no request is built for an id that
      ' fails it.
      Dim request As DataFormLoadRequest = CreateRequest(provider)
      request.RecordID = recordId
      ' Routes through the request overload, so both entry points share a single GetFormData call.
      Return LoadData(provider, request)
   End Function

   ''' <summary>
   ''' <para>Loads ConstituentHistoryViewFormData for the specified request object using the default provider implementation.</para>
   ''' </summary>
   ''' <param name="provider">The service provider implementation. Must contain a valid ClientAppInfo object.</param>
   ''' <param name="request">The DataFormLoadRequest to use to load the ConstituentHistoryViewFormData object.</param>
   ''' <returns>A filled ConstituentHistoryViewFormData.</returns>
   ''' <remarks>Convenience method to help creating and making the data form services call.</remarks>
   Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentHistoryViewFormData

      Return DataFormServices.GetFormData(Of ConstituentHistoryViewFormData)(provider, request)
   End Function


End Class
End Namespace
