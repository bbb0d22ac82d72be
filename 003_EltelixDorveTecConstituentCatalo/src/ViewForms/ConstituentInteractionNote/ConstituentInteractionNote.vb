Namespace ViewForms.ConstituentInteractionNote
    
    #Region "Data Form Definition Class"
    '''<summary>
    '''Represents the view form configuration that is used by the Constituent Interaction Note Edit form.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInteractionNoteViewForm
        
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
                ' ConstituentInteractionNoteViewFormData.DataFormInstanceID, so the request and
                ' the parsed type name one form.
                Return ConstituentInteractionNoteViewForm._specId
            End Get
        End Property
        
        Private Shared ReadOnly _specId As Global.System.Guid
        
        '''<summary>
        '''Creates a request object that can be used with the DataFormService to load data.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentInteractionNoteViewForm.SpecId)
        End Function
        
        '''<summary>
        '''Loads the record with the specified record ID.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        '''<param name="recordId">Record GUID.</param>
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentInteractionNoteViewFormData
            ' Validation runs before the request is built, so a rejected ID never reaches the
            ' service.
            Global.Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ConstituentInteractionNoteViewForm.CreateRequest(provider)
            request.RecordID = recordId
            ' Delegates to the request overload so both entry points share one load path.
            Return ConstituentInteractionNoteViewForm.LoadData(provider, request)
        End Function
        
        '''<summary>
        '''Loads the record with the criteria in the request.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        '''<param name="request">The service request object.</param>
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentInteractionNoteViewFormData
            ' The type argument fixes the data class the reply becomes. Keep it paired with this
            ' SpecId.
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentInteractionNoteViewFormData)(provider, request)
        End Function
    End Class
    #End Region
    
    #Region "Form Data Class"
    '''<summary>
    '''Represents the fields for the Constituent Interaction Note Edit form.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInteractionNoteViewFormData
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
        
        Private _TEXTNOTE As String
        
        '''<summary>
        '''Gets or sets the value for the field `Note`.
        '''</summary>
        Public Property [TEXTNOTE] As String
            Get
                Return Me._TEXTNOTE
            End Get
            Set
                Me._TEXTNOTE = value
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
        
        Private _NOTETYPE As String
        
        '''<summary>
        '''Gets or sets the value for the field `Note Type`.
        '''</summary>
        Public Property NOTETYPE As String
            Get
                Return Me._NOTETYPE
            End Get
            Set
                Me._NOTETYPE = value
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
            ' If the reply or its DataFormItem is Nothing, every field stays Nothing rather than
            ' raising an exception.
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
                Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.ConstituentInteractionNote.ConstituentInteractionNoteViewForm.SpecId
            End Get
        End Property
        
        '''<summary>
        '''Set values found in the Data Form Item.
        '''</summary>
        Friend Overloads Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            '  Setup
            Dim nil As Object = Nothing
            ' nil and dfv are used only by the raw TEXTNOTE lookup. The other fields use the typed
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
            '  TEXTNOTE
            ' For all fields
            nil = Nothing
            dfv = Nothing
            ' TEXTNOTE is read as the unconverted field value instead of through the typed helper.
            If dfi.TryGetValue("TEXTNOTE", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    ' Convert the Data Form text value to the appropriate type for assignment
                    nil = dfv.Value
                    ' Nothing and DBNull leave TEXTNOTE unchanged rather than clearing it.
                    If ((Not (nil) Is Nothing) _
                                AndAlso (Not (nil) Is Global.System.DBNull.Value)) Then
                        ' select statement for specific handling of the Data Forms string values or by the appropriate field type
                        If TypeOf nil Is String Then
                            Me.TEXTNOTE = CType(nil,String)
                        Else
                            ' Both branches store a String. Here CType applies Visual Basic's
                            ' string conversion to a non-string value, and a value with no such
                            ' conversion throws.
                            Me.TEXTNOTE = CType(nil,String)
                        End If
                    End If
                End If
            End If
            '  AUTHOR
            stringField = Nothing
            ' stringField is reset before each lookup so TITLE's text cannot carry into AUTHOR.
            ' Keys must match the form's field IDs exactly.
            If dfi.TryGetValueForPropertyAssignment("AUTHOR", stringField) Then
                Me.AUTHOR = stringField
            End If
            '  NOTETYPE
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("NOTETYPE", stringField) Then
                Me.NOTETYPE = stringField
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
