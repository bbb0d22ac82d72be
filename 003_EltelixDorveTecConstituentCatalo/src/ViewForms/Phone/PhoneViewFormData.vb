' Defines the loader for the phone view form and the data object it returns. PhoneViewForm keeps a
' fixed spec ID and builds load requests for it. LoadData takes either a record ID, which it
' validates before creating a request and setting RecordID, or a prepared request; in both cases
' it hands the request to DataFormServices.GetFormData typed as PhoneViewFormData.
' PhoneViewFormData reports the same spec ID and fills its properties in SetValues, copying each
' key only when the item supplies a value. Times, seasonal dates and ORIGINCODE take either typed
' values or strings converted through DataListUtility.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Phone

    ''' <summary>
    ''' Cannot be instantiated: the private constructor leaves only shared members, so callers go
    ''' through SpecId, CreateRequest or LoadData.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class PhoneViewForm

        ''' <summary>
        ''' Fixed spec ID used by both classes in this file. CreateRequest sends it, and
        ''' PhoneViewFormData.DataFormInstanceID returns it through SpecId.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("FFF12BE2-3E67-430F-B407-CF9ED2242EEA")

        Private Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''Gets the ID of the spec from which the form is created.
        '''</summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        '''<summary>
        '''Creates a load request for the form.
        '''</summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            ' Returns a request bound to this spec only. Callers of the request overload of
            ' LoadData must set RecordID and any other parameters themselves.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        '''<summary>
        '''Loads data for the form.
        '''</summary>
        '''<param name="recordId">ID of the record for which to load data for the form.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As PhoneViewFormData
            ' The record ID is checked before a request is built, so an invalid ID stops here
            ' instead of reaching CreateRequest.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId
            ' Delegates to the request overload, so both entry points share one load path and
            ' return the same type.
            Return LoadData(provider, request)
        End Function

        '''<summary>
        '''Loads data for the form.
        '''</summary>
        '''<param name="request">A request created by calling CreateRequest and setting any parameters needed.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As PhoneViewFormData
            ' GetFormData receives PhoneViewFormData as the type to return for this request.
            Return DataFormServices.GetFormData(Of PhoneViewFormData)(provider, request)
        End Function

    End Class

    ''' <summary>
    ''' Sealed data object for the phone view form. Unlike the data-review form, it has a single set
    ''' of fields plus contact, source and origin details.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class PhoneViewFormData
        Inherits ViewFormData

        ''' <summary>
        ''' Backing fields for each form value. Reference and nullable types start as Nothing until
        ''' SetValues or a setter assigns them.
        ''' </summary>
        Private _PHONETYPECODE As String
        Private _PHONENUMBER As String
        Private _PRIMARY As Boolean?
        Private _DONOTCALL As Boolean?
        Private _DONOTCALLREASONCODE As String
        Private _STARTTIME As HourMinute
        Private _ENDTIME As HourMinute
        Private _INFOSOURCECODE As String
        Private _INFOSOURCECOMMENTS As String
        Private _STARTDATE As Date?
        Private _ENDDATE As Date?
        Private _DATEADDED As Date?
        Private _ISCONFIDENTIAL As Boolean?
        Private _COUNTRY As String
        Private _ISCONTACT As Boolean?
        Private _ORGNAME As String
        Private _JOBPOSITION As String
        Private _JOBDEPARTMENT As String
        Private _JOBDIVISION As String
        ''' <summary>
        ''' ORIGINCODE is a non-nullable enum, so it reads as User (0) when the item has no
        ''' ORIGINCODE key or holds Nothing there; it cannot tell "absent" apart from User.
        ''' </summary>
        Private _ORIGINCODE As ORIGINCODEVALUES
        Private _SEASONALSTARTDATE As MonthDay
        Private _SEASONALENDDATE As MonthDay

        '''<summary>
        '''Creates a new instance.
        '''</summary>
        Public Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''Creates a new instance from the result of loading the form.
        '''</summary>
        Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
            MyBase.New()

            ' A null reply, or one without a DataFormItem, leaves every field at its default
            ' instead of failing.
            If ((Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing)) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        '''<summary>
        '''Creates a new instance from XML returned by the data form load operation.
        '''</summary>
        '''<param name="dataFormItemXml">An XML string returned from the load operation.</param>
        Public Sub New(ByVal dataFormItemXml As String)
            ' Hands the XML to the base class's string overload of SetValuesFromDataFormItem after
            ' the implicit parameterless base constructor runs.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        '''<summary>
        '''Gets the ID of the spec from which the form is created.
        '''</summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                ' Reads the spec ID from PhoneViewForm, so the loader and the data object cannot
                ' disagree about which spec they belong to.
                Return PhoneViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Copies each known key from dfi into its property; dfi must not be Nothing. The blocks
        ''' run in a fixed order and none depends on another, so one key's value never affects
        ''' another's. For example, DONOTCALLREASONCODE is loaded whether or not DONOTCALL is True.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            ' Scratch variables reused across the blocks. boolField is a plain Boolean, so a
            ' successful read always reaches a Boolean? property as True or False.
            Dim boolField As Boolean = Nothing
            Dim dateField As Date? = Nothing
            Dim fieldValue As DataFormFieldValue = Nothing
            Dim value As Object = Nothing

            Dim tempString As String = Nothing
            If dfi.TryGetValueForPropertyAssignment("PHONETYPECODE", tempString) Then
                Me.PHONETYPECODE = tempString
            End If

            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("PHONENUMBER", tempString) Then
                Me.PHONENUMBER = tempString
            End If

            boolField = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARY", boolField) Then
                Me.PRIMARY = boolField
            End If

            boolField = Nothing
            If dfi.TryGetValueForPropertyAssignment("DONOTCALL", boolField) Then
                Me.DONOTCALL = boolField
            End If

            tempString = Nothing
            ' Read independently of DONOTCALL. The reason code is stored as given, with no check
            ' against the flag.
            If dfi.TryGetValueForPropertyAssignment("DONOTCALLREASONCODE", tempString) Then
                Me.DONOTCALLREASONCODE = tempString
            End If

            value = Nothing
            fieldValue = Nothing

            ' A present key holding Nothing or DBNull is skipped, leaving STARTTIME unchanged. A
            ' string is parsed by DataListUtility; any other value is cast with DirectCast and
            ' throws if it is not an HourMinute.
            If dfi.TryGetValue("STARTTIME", fieldValue) Then
                If (Not fieldValue Is Nothing) Then
                    value = fieldValue.Value
                    'Assume that a string value definitely means this data list returned something other than the primary key
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.STARTTIME = DataListUtility.DataListStringValueToHourMinute(CStr(value))
                        Else
                            Me.STARTTIME = DirectCast(value, HourMinute)
                        End If
                    End If
                End If
            End If

            value = Nothing
            fieldValue = Nothing

            If dfi.TryGetValue("ENDTIME", fieldValue) Then
                If (Not fieldValue Is Nothing) Then
                    value = fieldValue.Value
                    'Assume that a string value definitely means this data list returned something other than the primary key
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.ENDTIME = DataListUtility.DataListStringValueToHourMinute(CStr(value))
                        Else
                            Me.ENDTIME = DirectCast(value, HourMinute)
                        End If
                    End If
                End If
            End If


            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODE", tempString) Then
                Me.INFOSOURCECODE = tempString
            End If

            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", tempString) Then
                Me.INFOSOURCECOMMENTS = tempString
            End If

            ' The three date reads share dateField without resetting it. Each property is assigned
            ' only when its own read returns True, so no value carries over from one date to the
            ' next.
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateField) Then
                Me.STARTDATE = dateField
            End If

            If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateField) Then
                Me.ENDDATE = dateField
            End If

            If dfi.TryGetValueForPropertyAssignment("DATEADDED", dateField) Then
                Me.DATEADDED = dateField
            End If

            boolField = Nothing
            ' ISCONFIDENTIAL and ISCONTACT use the same pattern as PRIMARY: boolField is cleared,
            ' then copied only on a successful read.
            If dfi.TryGetValueForPropertyAssignment("ISCONFIDENTIAL", boolField) Then
                Me.ISCONFIDENTIAL = boolField
            End If

            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("COUNTRY", tempString) Then
                Me.COUNTRY = tempString
            End If

            boolField = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISCONTACT", boolField) Then
                Me.ISCONTACT = boolField
            End If


            tempString = Nothing
            ' The organisation and job strings are read one after another, each into the cleared
            ' tempString. A missing key leaves its property untouched.
            If dfi.TryGetValueForPropertyAssignment("ORGNAME", tempString) Then
                Me.ORGNAME = tempString
            End If

            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("JOBPOSITION", tempString) Then
                Me.JOBPOSITION = tempString
            End If

            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("JOBDEPARTMENT", tempString) Then
                Me.JOBDEPARTMENT = tempString
            End If

            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("JOBDIVISION", tempString) Then
                Me.JOBDIVISION = tempString
            End If

            value = Nothing
            fieldValue = Nothing

            ' ORIGINCODE takes the raw value so it can accept either form. A string goes through
            ' DataListStringValueToInt and then CType to the enum (for example, a result of 1 is
            ' stored as Web_Forms); any other value is converted with CType directly.
            If dfi.TryGetValue("ORIGINCODE", fieldValue) Then
                If (Not fieldValue Is Nothing) Then
                    value = fieldValue.Value
                    'Assume that a string value definitely means this data list returned something other than the primary key
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then

                        If TypeOf value Is String Then
                            ' Converting an Integer to an enum with CType does not check that the
                            ' number is a defined member, so an unlisted number such as 2 is
                            ' stored as an unnamed ORIGINCODEVALUES value.
                            Me.ORIGINCODE = CType(DataListUtility.DataListStringValueToInt(CStr(value)), PhoneViewFormData.ORIGINCODEVALUES)
                        Else
                            Me.ORIGINCODE = CType(value, PhoneViewFormData.ORIGINCODEVALUES)
                        End If

                    End If
                End If
            End If

            value = Nothing
            fieldValue = Nothing

            ' Seasonal dates use the same raw-value pattern, with strings converted by
            ' DataListStringValueToMonthDay and other values cast to MonthDay.
            If dfi.TryGetValue("SEASONALSTARTDATE", fieldValue) Then
                If (Not fieldValue Is Nothing) Then
                    value = fieldValue.Value
                    'Assume that a string value definitely means this data list returned something other than the primary key
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(CStr(value))
                        Else
                            Me.SEASONALSTARTDATE = DirectCast(value, MonthDay)
                        End If
                    End If
                End If
            End If

            value = Nothing
            fieldValue = Nothing

            If dfi.TryGetValue("SEASONALENDDATE", fieldValue) Then
                If (Not fieldValue Is Nothing) Then
                    value = fieldValue.Value
                    'Assume that a string value definitely means this data list returned something other than the primary key
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(CStr(value))
                        Else
                            Me.SEASONALENDDATE = DirectCast(value, MonthDay)
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' The override through which the base class fills the instance from a DataFormItem. It
        ''' delegates to SetValues, so a new key added there is loaded on every such path.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

#Region "Form fields"

        ''' <summary>
        ''' The properties are plain get/set pairs with no validation. SetValues assigns through
        ''' them, so logic added to a setter also runs while loading.
        ''' </summary>
        Public Property PHONETYPECODE() As String
            Get
                Return _PHONETYPECODE
            End Get
            Set(ByVal value As String)
                _PHONETYPECODE = value
            End Set
        End Property

        Public Property PHONENUMBER() As String
            Get
                Return _PHONENUMBER
            End Get
            Set(ByVal value As String)
                _PHONENUMBER = value
            End Set
        End Property

        Public Property [PRIMARY]() As Boolean?
            Get
                Return _PRIMARY
            End Get
            Set(ByVal value As Boolean?)
                _PRIMARY = value
            End Set
        End Property

        Public Property DONOTCALL() As Boolean?
            Get
                Return _DONOTCALL
            End Get
            Set(ByVal value As Boolean?)
                _DONOTCALL = value
            End Set
        End Property

        Public Property DONOTCALLREASONCODE() As String
            Get
                Return _DONOTCALLREASONCODE
            End Get
            Set(ByVal value As String)
                _DONOTCALLREASONCODE = value
            End Set
        End Property

        Public Property STARTTIME() As HourMinute
            Get
                Return _STARTTIME
            End Get
            Set(ByVal value As HourMinute)
                _STARTTIME = value
            End Set
        End Property

        Public Property ENDTIME() As HourMinute
            Get
                Return _ENDTIME
            End Get
            Set(ByVal value As HourMinute)
                _ENDTIME = value
            End Set
        End Property

        Public Property INFOSOURCECODE() As String
            Get
                Return _INFOSOURCECODE
            End Get
            Set(ByVal value As String)
                _INFOSOURCECODE = value
            End Set
        End Property

        Public Property INFOSOURCECOMMENTS() As String
            Get
                Return _INFOSOURCECOMMENTS
            End Get
            Set(ByVal value As String)
                _INFOSOURCECOMMENTS = value
            End Set
        End Property

        Public Property STARTDATE() As Date?
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As Date?)
                _STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE() As Date?
            Get
                Return _ENDDATE
            End Get
            Set(ByVal value As Date?)
                _ENDDATE = value
            End Set
        End Property

        Public Property DATEADDED() As Date?
            Get
                Return _DATEADDED
            End Get
            Set(ByVal value As Date?)
                _DATEADDED = value
            End Set
        End Property

        Public Property ISCONFIDENTIAL() As Boolean?
            Get
                Return _ISCONFIDENTIAL
            End Get
            Set(ByVal value As Boolean?)
                _ISCONFIDENTIAL = value
            End Set
        End Property

        Public Property COUNTRY() As String
            Get
                Return _COUNTRY
            End Get
            Set(ByVal value As String)
                _COUNTRY = value
            End Set
        End Property

        Public Property ISCONTACT() As Boolean?
            Get
                Return _ISCONTACT
            End Get
            Set(ByVal value As Boolean?)
                _ISCONTACT = value
            End Set
        End Property

        Public Property ORGNAME() As String
            Get
                Return _ORGNAME
            End Get
            Set(ByVal value As String)
                _ORGNAME = value
            End Set
        End Property

        Public Property JOBPOSITION() As String
            Get
                Return _JOBPOSITION
            End Get
            Set(ByVal value As String)
                _JOBPOSITION = value
            End Set
        End Property

        Public Property JOBDEPARTMENT() As String
            Get
                Return _JOBDEPARTMENT
            End Get
            Set(ByVal value As String)
                _JOBDEPARTMENT = value
            End Set
        End Property

        Public Property JOBDIVISION() As String
            Get
                Return _JOBDIVISION
            End Get
            Set(ByVal value As String)
                _JOBDIVISION = value
            End Set
        End Property

        ''' <summary>
        ''' Typed as the nested enum. Reading it on an unloaded instance returns User because of the
        ''' enum's zero default.
        ''' </summary>
        Public Property ORIGINCODE() As ORIGINCODEVALUES
            Get
                Return _ORIGINCODE
            End Get
            Set(ByVal value As ORIGINCODEVALUES)
                _ORIGINCODE = value
            End Set
        End Property

        Public Property SEASONALSTARTDATE() As MonthDay
            Get
                Return _SEASONALSTARTDATE
            End Get
            Set(ByVal value As MonthDay)
                _SEASONALSTARTDATE = value
            End Set
        End Property
        Public Property SEASONALENDDATE() As MonthDay
            Get
                Return _SEASONALENDDATE
            End Get
            Set(ByVal value As MonthDay)
                _SEASONALENDDATE = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Integer-backed so SetValues can convert the loaded numbers directly: 0 maps to User and
        ''' 1 to Web_Forms.
        ''' </summary>
        Public Enum ORIGINCODEVALUES As Integer
            User = 0
            Web_Forms = 1
        End Enum

    End Class
End Namespace
