Namespace ViewForms.ConstituentInteractionMediaLink
    
    #Region "Data Form Definition Class"
    '''<summary>
    '''Represents the view form configuration that is used by the Constituent Interaction Media Link Edit form.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInteractionMediaLinkViewForm
        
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
                ' Shared by CreateRequest and
                ' ConstituentInteractionMediaLinkViewFormData.DataFormInstanceID. The two must
                ' always agree.
                Return ConstituentInteractionMediaLinkViewForm._specId
            End Get
        End Property
        
        Private Shared ReadOnly _specId As Global.System.Guid
        
        '''<summary>
        '''Creates a request object that can be used with the DataFormService to load data.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            ' Each call returns a new request that a caller may adjust before loading.
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentInteractionMediaLinkViewForm.SpecId)
        End Function
        
        '''<summary>
        '''Loads the record with the specified record ID.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        '''<param name="recordId">Record GUID.</param>
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentInteractionMediaLinkViewFormData
            ' Validation runs before the request is built, so a rejected ID never reaches the
            ' service.
            Global.Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ConstituentInteractionMediaLinkViewForm.CreateRequest(provider)
            request.RecordID = recordId
            ' Delegates to the request overload so both entry points share one load path.
            Return ConstituentInteractionMediaLinkViewForm.LoadData(provider, request)
        End Function
        
        '''<summary>
        '''Loads the record with the criteria in the request.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        '''<param name="request">The service request object.</param>
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentInteractionMediaLinkViewFormData
            ' The type argument fixes the data class the reply becomes. Keep it paired with this
            ' SpecId.
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentInteractionMediaLinkViewFormData)(provider, request)
        End Function
    End Class
    #End Region
    
    #Region "Form Data Class"
    '''<summary>
    '''Represents the fields for the Constituent Interaction Media Link Edit form.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInteractionMediaLinkViewFormData
        Inherits Global.Eltelix.DorveTec.WebAPI.ViewFormData
        
        ''' <summary>
        ''' Each property stays Nothing unless SetValues finds its field in the item. A missing
        ''' field leaves the earlier value in place.
        ''' </summary>
        Private _DATEENTERED As Global.System.Nullable(Of Date)
        
        '''<summary>
        '''Gets or sets the value for the field `Date`.
        '''</summary>
        Public Property DATEENTERED As Global.System.Nullable(Of Date)
            Get
                Return Me._DATEENTERED
            End Get
            Set
                Me._DATEENTERED = value
            End Set
        End Property
        
        Private _TITLE As String
        
        '''<summary>
        '''Gets or sets the value for the field `Title`.
        '''</summary>
        Public Property TITLE As String
            Get
                Return Me._TITLE
            End Get
            Set
                Me._TITLE = value
            End Set
        End Property
        
        Private _AUTHOR As String
        
        '''<summary>
        '''Gets or sets the value for the field `Author`.
        '''</summary>
        Public Property AUTHOR As String
            Get
                Return Me._AUTHOR
            End Get
            Set
                Me._AUTHOR = value
            End Set
        End Property
        
        Private _MEDIAURL As String
        
        '''<summary>
        '''Gets or sets the value for the field `Media URL`.
        '''</summary>
        Public Property MEDIAURL As String
            Get
                Return Me._MEDIAURL
            End Get
            Set
                Me._MEDIAURL = value
            End Set
        End Property
        
        Private _MEDIALINKTYPE As String
        
        '''<summary>
        '''Gets or sets the value for the field `Media Link Type`.
        '''</summary>
        Public Property MEDIALINKTYPE As String
            Get
                Return Me._MEDIALINKTYPE
            End Get
            Set
                Me._MEDIALINKTYPE = value
            End Set
        End Property
        
        '''<summary>
        '''Creates an uninitalized data object.
        '''</summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''Creates an initialized data object from a data form load reply.
        '''</summary>
        Public Sub New(ByVal reply As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
            MyBase.New
            ' If the reply or its DataFormItem is Nothing, the object keeps every field Nothing
            ' instead of throwing.
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        '''<summary>
        '''Creates an initialized data object from a data form item xml.
        '''</summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            ' Parsing of the XML string is left to the base class overload.
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        '''<summary>
        '''Gets the Data Form Definition ID for this form data.
        '''</summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Global.System.Guid
            Get
                ' Must match the SpecId used to build the load request.
                Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.ConstituentInteractionMediaLink.ConstituentInteractionMediaLinkViewForm.SpecId
            End Get
        End Property
        
        '''<summary>
        '''Set values found in the Data Form Item.
        '''</summary>
        Friend Overloads Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            '  Setup
            Dim nil As Object = Nothing
            Dim dfv As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            '  Declarations
            Dim stringField As String = Nothing
            ' Only DATEENTERED uses dateTimeField in this class, so it needs no reset between
            ' lookups.
            Dim dateTimeField As Global.System.Nullable(Of Date) = Nothing
            '  DATEENTERED
            If dfi.TryGetValueForPropertyAssignment("DATEENTERED", dateTimeField) Then
                Me.DATEENTERED = dateTimeField
            End If
            '  TITLE
            stringField = Nothing
            ' stringField is reset before each lookup so a previous field's text is never reused.
            ' The key must match the form's field ID exactly.
            If dfi.TryGetValueForPropertyAssignment("TITLE", stringField) Then
                Me.TITLE = stringField
            End If
            '  AUTHOR
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("AUTHOR", stringField) Then
                Me.AUTHOR = stringField
            End If
            '  MEDIAURL
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("MEDIAURL", stringField) Then
                Me.MEDIAURL = stringField
            End If
            '  MEDIALINKTYPE
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("MEDIALINKTYPE", stringField) Then
                Me.MEDIALINKTYPE = stringField
            End If
        End Sub
        
        '''<summary>
        '''Populate this object from a Data Form.
        '''</summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Override, so a DataFormItem fills this object through SetValues.
            Me.SetValues(dataFormItem)
        End Sub
    End Class
    #End Region
End Namespace
