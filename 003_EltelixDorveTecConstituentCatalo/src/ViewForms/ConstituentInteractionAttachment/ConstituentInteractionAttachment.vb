Namespace ViewForms.ConstituentInteractionAttachment
    
    #Region "Data Form Definition Class"
    '''<summary>
    '''Represents the view form configuration that is used by the Constituent Interaction Attachment Edit form.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInteractionAttachmentViewForm
        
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
                ' ConstituentInteractionAttachmentViewFormData.DataFormInstanceID. The two must
                ' always agree.
                Return ConstituentInteractionAttachmentViewForm._specId
            End Get
        End Property
        
        Private Shared ReadOnly _specId As Global.System.Guid
        
        '''<summary>
        '''Creates a request object that can be used with the DataFormService to load data.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            ' Each call returns a new request that a caller may adjust before loading.
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentInteractionAttachmentViewForm.SpecId)
        End Function
        
        '''<summary>
        '''Loads the record with the specified record ID.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        '''<param name="recordId">Record GUID.</param>
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentInteractionAttachmentViewFormData
            ' Validation runs before the request is built, so a rejected ID never reaches the
            ' service.
            Global.Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ConstituentInteractionAttachmentViewForm.CreateRequest(provider)
            request.RecordID = recordId
            ' Delegates to the request overload so both entry points share one load path.
            Return ConstituentInteractionAttachmentViewForm.LoadData(provider, request)
        End Function
        
        '''<summary>
        '''Loads the record with the criteria in the request.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        '''<param name="request">The service request object.</param>
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentInteractionAttachmentViewFormData
            ' The type argument fixes the data class the reply becomes. Keep it paired with this
            ' SpecId.
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentInteractionAttachmentViewFormData)(provider, request)
        End Function
    End Class
    #End Region
    
    #Region "Form Data Class"
    '''<summary>
    '''Represents the fields for the Constituent Interaction Attachment Edit form.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInteractionAttachmentViewFormData
        Inherits Global.Eltelix.DorveTec.WebAPI.ViewFormData
        
        ''' <summary>
        ''' Each property stays Nothing unless SetValues finds its field. A missing field leaves the
        ''' earlier value in place.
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
        
        Private _ATTACHMENTTYPE As String
        
        '''<summary>
        '''Gets or sets the value for the field `Attachment Type`.
        '''</summary>
        Public Property ATTACHMENTTYPE As String
            Get
                Return Me._ATTACHMENTTYPE
            End Get
            Set
                Me._ATTACHMENTTYPE = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored array itself, so a caller writing into it changes this
        ''' object's file contents.
        ''' </summary>
        Private _FILE As Byte()
        
        '''<summary>
        '''Gets or sets the value for the field `File Contents`.
        '''</summary>
        Public Property FILE As Byte()
            Get
                Return Me._FILE
            End Get
            Set
                Me._FILE = value
            End Set
        End Property
        
        Private _FILENAME As String
        
        '''<summary>
        '''Gets or sets the value for the field `File Name`.
        '''</summary>
        Public Property FILENAME As String
            Get
                Return Me._FILENAME
            End Get
            Set
                Me._FILENAME = value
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
            ' If the reply or its DataFormItem is Nothing, every field stays Nothing, FILE
            ' included.
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        '''<summary>
        '''Creates an initialized data object from a data form item xml.
        '''</summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        '''<summary>
        '''Gets the Data Form Definition ID for this form data.
        '''</summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Global.System.Guid
            Get
                ' Must match the SpecId used to build the load request.
                Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.ConstituentInteractionAttachment.ConstituentInteractionAttachmentViewForm.SpecId
            End Get
        End Property
        
        '''<summary>
        '''Set values found in the Data Form Item.
        '''</summary>
        Friend Overloads Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            '  Setup
            Dim nil As Object = Nothing
            ' nil and dfv are used only by the raw FILE lookup. The other fields use the typed
            ' helper.
            Dim dfv As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            '  Declarations
            Dim stringField As String = Nothing
            Dim dateTimeField As Global.System.Nullable(Of Date) = Nothing
            '  DATEENTERED
            If dfi.TryGetValueForPropertyAssignment("DATEENTERED", dateTimeField) Then
                Me.DATEENTERED = dateTimeField
            End If
            '  TITLE
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("TITLE", stringField) Then
                Me.TITLE = stringField
            End If
            '  AUTHOR
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("AUTHOR", stringField) Then
                Me.AUTHOR = stringField
            End If
            '  ATTACHMENTTYPE
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("ATTACHMENTTYPE", stringField) Then
                Me.ATTACHMENTTYPE = stringField
            End If
            '  FILE
            ' For all other fields having data type not handled by the DataFormItem helper methods
            ' For all fields
            nil = Nothing
            dfv = Nothing
            ' FILE is read as the unconverted field value, because byte arrays are not handled by
            ' the typed helper.
            If dfi.TryGetValue("FILE", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    ' Convert the Data Form text value to the appropriate type for assignment
                    nil = dfv.Value
                    ' Nothing and DBNull leave FILE unchanged, so a reply without contents keeps
                    ' the earlier array.
                    If ((Not (nil) Is Nothing) _
                                AndAlso (Not (nil) Is Global.System.DBNull.Value)) Then
                        ' select statement for specific handling of the Data Forms string values or by the appropriate field type
                        ' Byte arrays, tranforms them from a base64 string
                        If TypeOf nil Is String Then
                            Me.FILE = DataListUtility.DataListStringValueToByteArray(CType(nil,String))
                        Else
                            ' A non-string value must already be a Byte array. A value of any
                            ' other type fails the cast and stops SetValues before FILENAME is
                            ' read.
                            Me.FILE = CType(nil,Byte())
                        End If
                    End If
                End If
            End If
            '  FILENAME
            stringField = Nothing
            ' Read after FILE, so a failed FILE conversion leaves FILENAME unset.
            If dfi.TryGetValueForPropertyAssignment("FILENAME", stringField) Then
                Me.FILENAME = stringField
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
