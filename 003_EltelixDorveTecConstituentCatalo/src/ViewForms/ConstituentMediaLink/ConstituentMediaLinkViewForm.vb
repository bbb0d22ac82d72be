Namespace ViewForms.ConstituentMediaLink
    
    #Region "Data Form Definition Class"
    '''<summary>
    '''Represents the view form configuration that is used by the Constituent Media Link Edit form.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentMediaLinkViewForm
        
        ''' <summary>
        ''' Private constructor because the class holds only shared members.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''Gets the Data Form Definition ID for this view form configuration.
        '''</summary>
        Public Shared ReadOnly Property SpecId As Global.System.Guid
            Get
                ' Used both to build load requests and by the data class this form loads. The two
                ' must name the same form.
                Return ConstituentMediaLinkViewForm._specId
            End Get
        End Property
        
        Private Shared ReadOnly _specId As Global.System.Guid
        
        '''<summary>
        '''Creates a request object that can be used with the DataFormService to load data.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            ' Each call returns a new request that a caller may adjust before loading.
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentMediaLinkViewForm.SpecId)
        End Function
        
        '''<summary>
        '''Loads the record with the specified record ID.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        '''<param name="recordId">Record GUID.</param>
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentMediaLinkViewFormData
            ' Validation runs before the request is built, so a rejected ID never reaches the
            ' service.
            Global.Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ConstituentMediaLinkViewForm.CreateRequest(provider)
            request.RecordID = recordId
            Return ConstituentMediaLinkViewForm.LoadData(provider, request)
        End Function
        
        '''<summary>
        '''Loads the record with the criteria in the request.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        '''<param name="request">The service request object.</param>
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentMediaLinkViewFormData
            ' ConstituentMediaLinkViewFormData is the type the reply is parsed into. Keep it
            ' paired with this SpecId.
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentMediaLinkViewFormData)(provider, request)
        End Function
    End Class
    #End Region
End Namespace
