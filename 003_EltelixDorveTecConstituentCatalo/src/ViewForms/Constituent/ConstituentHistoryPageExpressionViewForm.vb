#Region "summary"

'    Used to pulate additional non-core information and preferences.
'    
'    Summary of user interface changes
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
Public NotInheritable Class ConstituentHistoryPageExpressionViewForm

    ''' <summary>
    ''' <para>Private constructor</para>
    ''' </summary>
    Private Sub New()
    End Sub

   ''' <summary>
   ''' Every request built by CreateRequest carries this id. The data class also reports it as its
   ''' DataFormInstanceID, so changing it changes which form both of them refer to.
   ''' </summary>
   Private Shared ReadOnly _specId As System.Guid = new System.Guid("{64814F02-E00A-4B16-AAAE-DF9C1F10AE76}")

    ''' <summary>
    ''' <para>The public guid identifier of this view form.</para>
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' <para>Creates a DataFormLoadRequest for the ConstituentHistoryPageExpressionViewForm view form.</para>
    ''' </summary>
    ''' <param name="provider">The service provider implementation. Must contain a valid ClientAppInfo object.</param>
    ''' <returns>A new DataFormLoadRequest with required header values set.</returns>
    ''' <remarks>Convenience method to create a CLR object needed for the Web API service calls.</remarks>
    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        ' Only the spec id is set here. The record id is left to the caller, as the recordId
        ' overload of LoadData does.
        Return DataFormServices.CreateDataFormLoadRequest (provider, _specId)
    End Function

   ''' <summary>
   ''' <para>Loads ConstituentHistoryPageExpressionViewFormData for the specified record identifier using the default provider implementation.</para>
   ''' </summary>
   ''' <param name="provider">The service provider implementation. Must contain a valid ClientAppInfo object.</param>
   ''' <param name="recordId">The record id to load from.</param>
   ''' <returns>A filled ConstituentHistoryPageExpressionViewFormData.</returns>
   ''' <remarks>Convenience method to help creating and making the data form services call.</remarks>
   Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentHistoryPageExpressionViewFormData

      ' Validate required inputs
      DataFormServices.ValidateRecordId(recordId)

      ' Validation runs first, so a request is only built for an id that has passed
      ' ValidateRecordId.
      Dim request As DataFormLoadRequest = CreateRequest(provider)
      request.RecordID = recordId
      ' Hands off to the request overload, so both entry points load through the same GetFormData
      ' call.
      Return LoadData(provider, request)
   End Function

   ''' <summary>
   ''' <para>Loads ConstituentHistoryPageExpressionViewFormData for the specified request object using the default provider implementation.</para>
   ''' </summary>
   ''' <param name="provider">The service provider implementation. Must contain a valid ClientAppInfo object.</param>
   ''' <param name="request">The DataFormLoadRequest to use to load the ConstituentHistoryPageExpressionViewFormData object.</param>
   ''' <returns>A filled ConstituentHistoryPageExpressionViewFormData.</returns>
   ''' <remarks>Convenience method to help creating and making the data form services call.</remarks>
   Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentHistoryPageExpressionViewFormData

      Return DataFormServices.GetFormData(Of ConstituentHistoryPageExpressionViewFormData)(provider, request)
   End Function


End Class
End Namespace
