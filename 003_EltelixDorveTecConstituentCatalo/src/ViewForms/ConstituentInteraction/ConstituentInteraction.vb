Namespace ViewForms.ConstituentInteraction
    
    #Region "Data Form Definition Class"
    '''<summary>
    '''Represents the view form configuration that is used by the Constituent Interaction form.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInteractionViewForm
        
        ''' <summary>
        ''' Private constructor because the class carries only shared members and is never
        ''' instantiated.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''Gets the Data Form Definition ID for this view form configuration.
        '''</summary>
        Public Shared ReadOnly Property SpecId As Global.System.Guid
            Get
                ' The same ID feeds CreateRequest and
                ' ConstituentInteractionViewFormData.DataFormInstanceID. Keep it that way so a
                ' request and the data class it is parsed into always name the same form.
                Return ConstituentInteractionViewForm._specId
            End Get
        End Property
        
        ''' <summary>
        ''' Shared and ReadOnly, so there is one value for the whole process, and it cannot be
        ''' reassigned after the type is initialized.
        ''' </summary>
        Private Shared ReadOnly _specId As Global.System.Guid
        
        '''<summary>
        '''Creates a request object that can be used with the DataFormService to load data.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            ' Each call returns a new request. A caller may set RecordID or other criteria on it
            ' before passing it to the request overload of LoadData.
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentInteractionViewForm.SpecId)
        End Function
        
        '''<summary>
        '''Loads the record with the specified record ID.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        '''<param name="recordId">Record GUID.</param>
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentInteractionViewFormData
            ' Validation runs before any request exists, so an ID it rejects never reaches the
            ' service.
            Global.Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ConstituentInteractionViewForm.CreateRequest(provider)
            ' The record ID is the only criterion this overload sets. Everything else on the
            ' request comes from CreateRequest.
            request.RecordID = recordId
            ' Delegates to the request overload so both entry points share one load and parse
            ' path.
            Return ConstituentInteractionViewForm.LoadData(provider, request)
        End Function
        
        '''<summary>
        '''Loads the record with the criteria in the request.
        '''</summary>
        '''<param name="provider">DorveTec Web Service Provider object.</param>
        '''<param name="request">The service request object.</param>
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentInteractionViewFormData
            ' The type argument fixes which data class the reply is parsed into. Keep it paired
            ' with this form's SpecId.
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentInteractionViewFormData)(provider, request)
        End Function
    End Class
    #End Region
    
    #Region "Form Data Class"
    '''<summary>
    '''Represents the fields for the Constituent Interaction form.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInteractionViewFormData
        Inherits Global.Eltelix.DorveTec.WebAPI.ViewFormData
        
        ''' <summary>
        ''' Every property in this class starts as Nothing. SetValues writes a property only when
        ''' its field is found in the item, so a field missing from the reply leaves the earlier
        ''' value in place.
        ''' </summary>
        Private _INTERACTIONTYPE As String
        
        '''<summary>
        '''Gets or sets the value for the field `Interaction Type`.
        '''</summary>
        Public Property INTERACTIONTYPE As String
            Get
                Return Me._INTERACTIONTYPE
            End Get
            Set
                Me._INTERACTIONTYPE = value
            End Set
        End Property
        
        Private _OBJECTIVE As String
        
        '''<summary>
        '''Gets or sets the value for the field `Objective`.
        '''</summary>
        Public Property OBJECTIVE As String
            Get
                Return Me._OBJECTIVE
            End Get
            Set
                Me._OBJECTIVE = value
            End Set
        End Property
        
        Private _FUNDRAISER As String
        
        '''<summary>
        '''Gets or sets the value for the field `Fundraiser`.
        '''</summary>
        Public Property FUNDRAISER As String
            Get
                Return Me._FUNDRAISER
            End Get
            Set
                Me._FUNDRAISER = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable, so an absent planned date stays distinct from any real date.
        ''' </summary>
        Private _EXPECTEDDATE As Global.System.Nullable(Of Date)
        
        '''<summary>
        '''Gets or sets the value for the field `Planned Date`.
        '''</summary>
        Public Property EXPECTEDDATE As Global.System.Nullable(Of Date)
            Get
                Return Me._EXPECTEDDATE
            End Get
            Set
                Me._EXPECTEDDATE = value
            End Set
        End Property
        
        Private _ACTUALDATE As Global.System.Nullable(Of Date)
        
        '''<summary>
        '''Gets or sets the value for the field `Actual Date`.
        '''</summary>
        Public Property ACTUALDATE As Global.System.Nullable(Of Date)
            Get
                Return Me._ACTUALDATE
            End Get
            Set
                Me._ACTUALDATE = value
            End Set
        End Property
        
        Private _STATUS As String
        
        '''<summary>
        '''Gets or sets the value for the field `Status`.
        '''</summary>
        Public Property STATUS As String
            Get
                Return Me._STATUS
            End Get
            Set
                Me._STATUS = value
            End Set
        End Property
        
        Private _COMMENT As String
        
        '''<summary>
        '''Gets or sets the value for the field `Comment`.
        '''</summary>
        Public Property COMMENT As String
            Get
                Return Me._COMMENT
            End Get
            Set
                Me._COMMENT = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property name is bracketed because Event is a reserved word in Visual Basic. The
        ''' field key used in SetValues is still the plain string "EVENT".
        ''' </summary>
        Private _EVENT As String
        
        '''<summary>
        '''Gets or sets the value for the field `Event`.
        '''</summary>
        Public Property [EVENT] As String
            Get
                Return Me._EVENT
            End Get
            Set
                Me._EVENT = value
            End Set
        End Property
        
        Private _PARTICIPANTS As String
        
        '''<summary>
        '''Gets or sets the value for the field `Participants`.
        '''</summary>
        Public Property PARTICIPANTS As String
            Get
                Return Me._PARTICIPANTS
            End Get
            Set
                Me._PARTICIPANTS = value
            End Set
        End Property
        
        Private _CATEGORY As String
        
        '''<summary>
        '''Gets or sets the value for the field `Category`.
        '''</summary>
        Public Property CATEGORY As String
            Get
                Return Me._CATEGORY
            End Get
            Set
                Me._CATEGORY = value
            End Set
        End Property
        
        Private _SUBCATEGORY As String
        
        '''<summary>
        '''Gets or sets the value for the field `Subcategory`.
        '''</summary>
        Public Property SUBCATEGORY As String
            Get
                Return Me._SUBCATEGORY
            End Get
            Set
                Me._SUBCATEGORY = value
            End Set
        End Property
        
        Private _SITES As String
        
        '''<summary>
        '''Gets or sets the value for the field `Sites`.
        '''</summary>
        Public Property [SITES] As String
            Get
                Return Me._SITES
            End Get
            Set
                Me._SITES = value
            End Set
        End Property
        
        ''' <summary>
        ''' The HourMinute fields do not go through the typed lookup helper. SetValues converts them
        ''' by hand; see EXPECTEDSTARTTIME there.
        ''' </summary>
        Private _EXPECTEDSTARTTIME As HourMinute
        
        '''<summary>
        '''Gets or sets the value for the field `Start Time`.
        '''</summary>
        Public Property EXPECTEDSTARTTIME As HourMinute
            Get
                Return Me._EXPECTEDSTARTTIME
            End Get
            Set
                Me._EXPECTEDSTARTTIME = value
            End Set
        End Property
        
        Private _EXPECTEDENDTIME As HourMinute
        
        '''<summary>
        '''Gets or sets the value for the field `End Time`.
        '''</summary>
        Public Property EXPECTEDENDTIME As HourMinute
            Get
                Return Me._EXPECTEDENDTIME
            End Get
            Set
                Me._EXPECTEDENDTIME = value
            End Set
        End Property
        
        Private _TIMEZONE As String
        
        '''<summary>
        '''Gets or sets the value for the field `Time Zone`.
        '''</summary>
        Public Property TIMEZONE As String
            Get
                Return Me._TIMEZONE
            End Get
            Set
                Me._TIMEZONE = value
            End Set
        End Property
        
        Private _ACTUALSTARTTIME As HourMinute
        
        '''<summary>
        '''Gets or sets the value for the field `Actual Start Time`.
        '''</summary>
        Public Property ACTUALSTARTTIME As HourMinute
            Get
                Return Me._ACTUALSTARTTIME
            End Get
            Set
                Me._ACTUALSTARTTIME = value
            End Set
        End Property
        
        Private _ACTUALENDTIME As HourMinute
        
        '''<summary>
        '''Gets or sets the value for the field `Actual End Time`.
        '''</summary>
        Public Property ACTUALENDTIME As HourMinute
            Get
                Return Me._ACTUALENDTIME
            End Get
            Set
                Me._ACTUALENDTIME = value
            End Set
        End Property
        
        '''<summary>
        '''Creates an uninitalized data object.
        '''</summary>
        Public Sub New()
            ' Leaves every field Nothing. Fill it later through SetValuesFromDataFormItem.
            MyBase.New
        End Sub
        
        '''<summary>
        '''Creates an initialized data object from a data form load reply.
        '''</summary>
        Public Sub New(ByVal reply As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
            MyBase.New
            ' If the reply or its DataFormItem is Nothing, the result is an object with every
            ' field Nothing instead of an exception.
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
                ' Must stay equal to the SpecId used to build the load request, since both are
                ' read from ConstituentInteractionViewForm.
                Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.ConstituentInteraction.ConstituentInteractionViewForm.SpecId
            End Get
        End Property
        
        '''<summary>
        '''Set values found in the Data Form Item.
        '''</summary>
        Friend Overloads Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            '  Setup
            Dim nil As Object = Nothing
            ' nil and dfv serve only the raw TryGetValue path used by the four HourMinute fields.
            ' The string and date fields use the typed helper instead.
            Dim dfv As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            '  Declarations
            Dim stringField As String = Nothing
            Dim dateTimeField As Global.System.Nullable(Of Date) = Nothing
            '  INTERACTIONTYPE
            stringField = Nothing
            ' stringField is reset to Nothing before every lookup so one field's text cannot carry
            ' into the next. The key must match the form's field ID exactly, or the property is
            ' never set.
            If dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPE", stringField) Then
                Me.INTERACTIONTYPE = stringField
            End If
            '  OBJECTIVE
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("OBJECTIVE", stringField) Then
                Me.OBJECTIVE = stringField
            End If
            '  FUNDRAISER
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("FUNDRAISER", stringField) Then
                Me.FUNDRAISER = stringField
            End If
            '  EXPECTEDDATE
            If dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", dateTimeField) Then
                Me.EXPECTEDDATE = dateTimeField
            End If
            '  ACTUALDATE
            If dfi.TryGetValueForPropertyAssignment("ACTUALDATE", dateTimeField) Then
                Me.ACTUALDATE = dateTimeField
            End If
            '  STATUS
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("STATUS", stringField) Then
                Me.STATUS = stringField
            End If
            '  COMMENT
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENT", stringField) Then
                Me.COMMENT = stringField
            End If
            '  EVENT
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("EVENT", stringField) Then
                Me.EVENT = stringField
            End If
            '  PARTICIPANTS
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("PARTICIPANTS", stringField) Then
                Me.PARTICIPANTS = stringField
            End If
            '  CATEGORY
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("CATEGORY", stringField) Then
                Me.CATEGORY = stringField
            End If
            '  SUBCATEGORY
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("SUBCATEGORY", stringField) Then
                Me.SUBCATEGORY = stringField
            End If
            '  SITES
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("SITES", stringField) Then
                Me.SITES = stringField
            End If
            '  EXPECTEDSTARTTIME
            ' For all other fields having data type not handled by the DataFormItem helper methods
            ' For all fields
            nil = Nothing
            dfv = Nothing
            ' TryGetValue hands back the unconverted field value, so the type test below chooses
            ' the conversion.
            If dfi.TryGetValue("EXPECTEDSTARTTIME", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    ' Convert the Data Form text value to the appropriate type for assignment
                    nil = dfv.Value
                    ' Nothing and DBNull both leave EXPECTEDSTARTTIME as it was rather than
                    ' clearing it.
                    If ((Not (nil) Is Nothing) _
                                AndAlso (Not (nil) Is Global.System.DBNull.Value)) Then
                        ' select statement for specific handling of the Data Forms string values or by the appropriate field type
                        ' HourMinute fields, tranforms them to a HourMinute value
                        If TypeOf nil Is String Then
                            ' The text form is parsed by DataListUtility, which also decides the
                            ' accepted format.
                            Me.EXPECTEDSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(nil,String))
                        Else
                            ' A non-string value must already be an HourMinute. A value of any
                            ' other type fails this cast and stops SetValues, leaving the fields
                            ' after this one unset.
                            Me.EXPECTEDSTARTTIME = CType(nil,HourMinute)
                        End If
                    End If
                End If
            End If
            '  EXPECTEDENDTIME
            ' For all other fields having data type not handled by the DataFormItem helper methods
            ' For all fields
            nil = Nothing
            dfv = Nothing
            ' Same steps as EXPECTEDSTARTTIME. Keep the four HourMinute blocks in step when
            ' changing any one of them.
            If dfi.TryGetValue("EXPECTEDENDTIME", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    ' Convert the Data Form text value to the appropriate type for assignment
                    nil = dfv.Value
                    ' Nothing and DBNull leave EXPECTEDENDTIME unchanged.
                    If ((Not (nil) Is Nothing) _
                                AndAlso (Not (nil) Is Global.System.DBNull.Value)) Then
                        ' select statement for specific handling of the Data Forms string values or by the appropriate field type
                        ' HourMinute fields, tranforms them to a HourMinute value
                        If TypeOf nil Is String Then
                            Me.EXPECTEDENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(nil,String))
                        Else
                            ' A non-string value must already be an HourMinute, or the cast fails.
                            Me.EXPECTEDENDTIME = CType(nil,HourMinute)
                        End If
                    End If
                End If
            End If
            '  TIMEZONE
            stringField = Nothing
            ' Read between the two pairs of time fields. The order of the blocks does not matter
            ' as long as each key is read once.
            If dfi.TryGetValueForPropertyAssignment("TIMEZONE", stringField) Then
                Me.TIMEZONE = stringField
            End If
            '  ACTUALSTARTTIME
            ' For all other fields having data type not handled by the DataFormItem helper methods
            ' For all fields
            nil = Nothing
            dfv = Nothing
            ' Same steps as EXPECTEDSTARTTIME, for the actual start time.
            If dfi.TryGetValue("ACTUALSTARTTIME", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    ' Convert the Data Form text value to the appropriate type for assignment
                    nil = dfv.Value
                    ' Nothing and DBNull leave ACTUALSTARTTIME unchanged.
                    If ((Not (nil) Is Nothing) _
                                AndAlso (Not (nil) Is Global.System.DBNull.Value)) Then
                        ' select statement for specific handling of the Data Forms string values or by the appropriate field type
                        ' HourMinute fields, tranforms them to a HourMinute value
                        If TypeOf nil Is String Then
                            Me.ACTUALSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(nil,String))
                        Else
                            Me.ACTUALSTARTTIME = CType(nil,HourMinute)
                        End If
                    End If
                End If
            End If
            '  ACTUALENDTIME
            ' For all other fields having data type not handled by the DataFormItem helper methods
            ' For all fields
            nil = Nothing
            dfv = Nothing
            ' Same steps as EXPECTEDSTARTTIME, for the actual end time.
            If dfi.TryGetValue("ACTUALENDTIME", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    ' Convert the Data Form text value to the appropriate type for assignment
                    nil = dfv.Value
                    ' Nothing and DBNull leave ACTUALENDTIME unchanged.
                    If ((Not (nil) Is Nothing) _
                                AndAlso (Not (nil) Is Global.System.DBNull.Value)) Then
                        ' select statement for specific handling of the Data Forms string values or by the appropriate field type
                        ' HourMinute fields, tranforms them to a HourMinute value
                        If TypeOf nil Is String Then
                            Me.ACTUALENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(nil,String))
                        Else
                            Me.ACTUALENDTIME = CType(nil,HourMinute)
                        End If
                    End If
                End If
            End If
        End Sub
        
        '''<summary>
        '''Populate this object from a Data Form.
        '''</summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Override, so a caller holding a DataFormItem fills the object through the same
            ' SetValues used by the reply constructor.
            Me.SetValues(dataFormItem)
        End Sub
    End Class
    #End Region
    
    #Region "Page Expression Form Data Class"
    '''<summary>
    '''Represents the fields for the Constituent Interaction page expression form.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentInteractionPageExpressionViewFormData
        Inherits Global.Eltelix.DorveTec.WebAPI.ViewFormData
        
        ''' <summary>
        ''' Fields of the page expression form. Unlike ConstituentInteractionViewFormData, this
        ''' class takes its ID from ConstituentInteractionPageExpressionViewForm.
        ''' </summary>
        Private _CONSTITUENT As String
        
        '''<summary>
        '''Gets or sets the value for the field `CONSTITUENT`.
        '''</summary>
        Public Property CONSTITUENT As String
            Get
                Return Me._CONSTITUENT
            End Get
            Set
                Me._CONSTITUENT = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable, so the ID stays Nothing until a lookup for it succeeds.
        ''' </summary>
        Private _CONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)
        
        '''<summary>
        '''Gets or sets the value for the field `CONSTITUENTID`.
        '''</summary>
        Public Property CONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._CONSTITUENTID
            End Get
            Set
                Me._CONSTITUENTID = value
            End Set
        End Property
        
        Private _TYPE As String
        
        '''<summary>
        '''Gets or sets the value for the field `TYPE`.
        '''</summary>
        Public Property TYPE As String
            Get
                Return Me._TYPE
            End Get
            Set
                Me._TYPE = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property name is bracketed because Date is a reserved word in Visual Basic. The
        ''' field key stays "DATE".
        ''' </summary>
        Private _DATE As Global.System.Nullable(Of Date)
        
        '''<summary>
        '''Gets or sets the value for the field `DATE`.
        '''</summary>
        Public Property [DATE] As Global.System.Nullable(Of Date)
            Get
                Return Me._DATE
            End Get
            Set
                Me._DATE = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable, so a reply without this flag is distinct from one that carries False.
        ''' </summary>
        Private _ISMOVE As Global.System.Nullable(Of Boolean)
        
        '''<summary>
        '''Gets or sets the value for the field `ISMOVE`.
        '''</summary>
        Public Property ISMOVE As Global.System.Nullable(Of Boolean)
            Get
                Return Me._ISMOVE
            End Get
            Set
                Me._ISMOVE = value
            End Set
        End Property
        
        Private _ATTRIBUTEDEFINED As Global.System.Nullable(Of Boolean)
        
        '''<summary>
        '''Gets or sets the value for the field `ATTRIBUTEDEFINED`.
        '''</summary>
        Public Property ATTRIBUTEDEFINED As Global.System.Nullable(Of Boolean)
            Get
                Return Me._ATTRIBUTEDEFINED
            End Get
            Set
                Me._ATTRIBUTEDEFINED = value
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
            ' If the reply or its DataFormItem is Nothing, every field stays Nothing and no
            ' exception is raised.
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
                ' This ID must name the same form whose reply is parsed into this class.
                Return ConstituentInteractionPageExpressionViewForm.SpecId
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
            Dim dateTimeField As Global.System.Nullable(Of Date) = Nothing
            ' boolField and guidField are value types. Each is reset before its lookup so no
            ' earlier field's result is reused.
            Dim boolField As Boolean
            Dim guidField As Global.System.Guid
            '  CONSTITUENT
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENT", stringField) Then
                Me.CONSTITUENT = stringField
            End If
            '  CONSTITUENTID
            guidField = Global.System.Guid.Empty
            ' Only a successful lookup assigns CONSTITUENTID. A missing field leaves it Nothing
            ' rather than the reset value of guidField.
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidField) Then
                Me.CONSTITUENTID = guidField
            End If
            '  TYPE
            stringField = Nothing
            If dfi.TryGetValueForPropertyAssignment("TYPE", stringField) Then
                Me.TYPE = stringField
            End If
            '  DATE
            If dfi.TryGetValueForPropertyAssignment("DATE", dateTimeField) Then
                Me.DATE = dateTimeField
            End If
            '  ISMOVE
            boolField = False
            ' A successful lookup stores its result, which may be False. A failed one leaves
            ' ISMOVE unchanged.
            If dfi.TryGetValueForPropertyAssignment("ISMOVE", boolField) Then
                Me.ISMOVE = boolField
            End If
            '  ATTRIBUTEDEFINED
            boolField = False
            ' Same rule as ISMOVE: a failed lookup leaves ATTRIBUTEDEFINED unchanged.
            If dfi.TryGetValueForPropertyAssignment("ATTRIBUTEDEFINED", boolField) Then
                Me.ATTRIBUTEDEFINED = boolField
            End If
        End Sub
        
        '''<summary>
        '''Populate this object from a Data Form.
        '''</summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Override, so a DataFormItem fills this object through the same SetValues as the
            ' reply constructor.
            Me.SetValues(dataFormItem)
        End Sub
    End Class
    #End Region
End Namespace
