Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec

Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.Constituent
''' <summary>
''' Contains data for the Extended Network Page Expression data form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0") _
> Public NotInheritable Class ExtendedNetworkPageExpressionViewFormData
    Inherits ViewFormData

    ''' <summary>
    ''' Every property below is plain storage, with no validation and no change notification, and
    ''' any value including Nothing is accepted. Nothing means the field was never loaded or was
    ''' absent from the form data, not False or zero.
    ''' </summary>
    Private _NAME As String
    ''' <summary>
    ''' Gets or sets the value for the NAME field.
    ''' </summary>
    Public Property NAME() As String
        Get
            Return _NAME
        End Get
        Set(ByVal Value As String)
            _NAME = Value
        End Set
    End Property
    Private _ISINACTIVE As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISINACTIVE field.
    ''' </summary>
    Public Property ISINACTIVE() As Nullable(Of Boolean)
        Get
            Return _ISINACTIVE
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISINACTIVE = Value
        End Set
    End Property
    Private _LOOKUPID As String
    ''' <summary>
    ''' Gets or sets the value for the LOOKUPID field.
    ''' </summary>
    Public Property LOOKUPID() As String
        Get
            Return _LOOKUPID
        End Get
        Set(ByVal Value As String)
            _LOOKUPID = Value
        End Set
    End Property
    Private _VALIDSEARCHCRITERIASTRICT As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the VALIDSEARCHCRITERIASTRICT field.
    ''' </summary>
    Public Property VALIDSEARCHCRITERIASTRICT() As Nullable(Of Boolean)
        Get
            Return _VALIDSEARCHCRITERIASTRICT
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _VALIDSEARCHCRITERIASTRICT = Value
        End Set
    End Property
    Private _VALIDSEARCHCRITERIARELAXED As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the VALIDSEARCHCRITERIARELAXED field.
    ''' </summary>
    Public Property VALIDSEARCHCRITERIARELAXED() As Nullable(Of Boolean)
        Get
            Return _VALIDSEARCHCRITERIARELAXED
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _VALIDSEARCHCRITERIARELAXED = Value
        End Set
    End Property
    Private _ISFUNDRAISER As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISFUNDRAISER field.
    ''' </summary>
    Public Property ISFUNDRAISER() As Nullable(Of Boolean)
        Get
            Return _ISFUNDRAISER
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISFUNDRAISER = Value
        End Set
    End Property
    Private _DECEASED As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the DECEASED field.
    ''' </summary>
    Public Property DECEASED() As Nullable(Of Boolean)
        Get
            Return _DECEASED
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _DECEASED = Value
        End Set
    End Property
    Private _ISORG As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISORG field.
    ''' </summary>
    Public Property ISORG() As Nullable(Of Boolean)
        Get
            Return _ISORG
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISORG = Value
        End Set
    End Property
    Private _ISSELF As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISSELF field.
    ''' </summary>
    Public Property ISSELF() As Nullable(Of Boolean)
        Get
            Return _ISSELF
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISSELF = Value
        End Set
    End Property
    Private _ISPROSPECT As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISPROSPECT field.
    ''' </summary>
    Public Property ISPROSPECT() As Nullable(Of Boolean)
        Get
            Return _ISPROSPECT
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISPROSPECT = Value
        End Set
    End Property
    Private _ISFORMERPROSPECT As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISFORMERPROSPECT field.
    ''' </summary>
    Public Property ISFORMERPROSPECT() As Nullable(Of Boolean)
        Get
            Return _ISFORMERPROSPECT
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISFORMERPROSPECT = Value
        End Set
    End Property
    Private _ISFORMERFUNDRAISER As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISFORMERFUNDRAISER field.
    ''' </summary>
    Public Property ISFORMERFUNDRAISER() As Nullable(Of Boolean)
        Get
            Return _ISFORMERFUNDRAISER
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISFORMERFUNDRAISER = Value
        End Set
    End Property
    Private _ISVOLUNTEER As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISVOLUNTEER field.
    ''' </summary>
    Public Property ISVOLUNTEER() As Nullable(Of Boolean)
        Get
            Return _ISVOLUNTEER
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISVOLUNTEER = Value
        End Set
    End Property
    Private _ISFORMERVOLUNTEER As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISFORMERVOLUNTEER field.
    ''' </summary>
    Public Property ISFORMERVOLUNTEER() As Nullable(Of Boolean)
        Get
            Return _ISFORMERVOLUNTEER
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISFORMERVOLUNTEER = Value
        End Set
    End Property
    Private _ISCOMMUNITYMEMBER As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISCOMMUNITYMEMBER field.
    ''' </summary>
    Public Property ISCOMMUNITYMEMBER() As Nullable(Of Boolean)
        Get
            Return _ISCOMMUNITYMEMBER
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISCOMMUNITYMEMBER = Value
        End Set
    End Property
    Private _ISREGISTRANT As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISREGISTRANT field.
    ''' </summary>
    Public Property ISREGISTRANT() As Nullable(Of Boolean)
        Get
            Return _ISREGISTRANT
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISREGISTRANT = Value
        End Set
    End Property
    Private _ISVENDOR As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISVENDOR field.
    ''' </summary>
    Public Property ISVENDOR() As Nullable(Of Boolean)
        Get
            Return _ISVENDOR
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISVENDOR = Value
        End Set
    End Property
    ''' <summary>
    ''' After a successful load this holds a value, never Nothing, because SetValues reads it
    ''' through a non-nullable Guid local.
    ''' </summary>
    Private _APPUSERID As Nullable(Of System.Guid)
    ''' <summary>
    ''' Gets or sets the value for the APPUSERID field.
    ''' </summary>
    Public Property APPUSERID() As Nullable(Of System.Guid)
        Get
            Return _APPUSERID
        End Get
        Set(ByVal Value As Nullable(Of System.Guid))
            _APPUSERID = Value
        End Set
    End Property
    Private _ATTRIBUTEDEFINED As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ATTRIBUTEDEFINED field.
    ''' </summary>
    Public Property ATTRIBUTEDEFINED() As Nullable(Of Boolean)
        Get
            Return _ATTRIBUTEDEFINED
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ATTRIBUTEDEFINED = Value
        End Set
    End Property
    Private _SMARTFIELDDEFINED As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the SMARTFIELDDEFINED field.
    ''' </summary>
    Public Property SMARTFIELDDEFINED() As Nullable(Of Boolean)
        Get
            Return _SMARTFIELDDEFINED
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _SMARTFIELDDEFINED = Value
        End Set
    End Property
    Private _UPDATEPENDING As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the UPDATEPENDING field.
    ''' </summary>
    Public Property UPDATEPENDING() As Nullable(Of Boolean)
        Get
            Return _UPDATEPENDING
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _UPDATEPENDING = Value
        End Set
    End Property
    Private _CONSTITUENTID As Nullable(Of System.Guid)
    ''' <summary>
    ''' Gets or sets the value for the CONSTITUENTID field.
    ''' </summary>
    Public Property CONSTITUENTID() As Nullable(Of System.Guid)
        Get
            Return _CONSTITUENTID
        End Get
        Set(ByVal Value As Nullable(Of System.Guid))
            _CONSTITUENTID = Value
        End Set
    End Property
    Private _HASSPOUSE As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the HASSPOUSE field.
    ''' </summary>
    Public Property HASSPOUSE() As Nullable(Of Boolean)
        Get
            Return _HASSPOUSE
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _HASSPOUSE = Value
        End Set
    End Property
    ''' <summary>
    ''' No range check is made here. Whatever integer the form returns, or a caller sets, is kept as
    ''' is, including zero or a negative number.
    ''' </summary>
    Private _AGE As Nullable(Of Integer)
    ''' <summary>
    ''' Gets or sets the value for the AGE field.
    ''' </summary>
    Public Property AGE() As Nullable(Of Integer)
        Get
            Return _AGE
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _AGE = Value
        End Set
    End Property
    Private _ISALUMNUS As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISALUMNUS field.
    ''' </summary>
    Public Property ISALUMNUS() As Nullable(Of Boolean)
        Get
            Return _ISALUMNUS
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISALUMNUS = Value
        End Set
    End Property
    Private _ISSTUDENT As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISSTUDENT field.
    ''' </summary>
    Public Property ISSTUDENT() As Nullable(Of Boolean)
        Get
            Return _ISSTUDENT
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISSTUDENT = Value
        End Set
    End Property
    Private _ISFORMERSTUDENT As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISFORMERSTUDENT field.
    ''' </summary>
    Public Property ISFORMERSTUDENT() As Nullable(Of Boolean)
        Get
            Return _ISFORMERSTUDENT
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISFORMERSTUDENT = Value
        End Set
    End Property
    Private _ISGROUP As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISGROUP field.
    ''' </summary>
    Public Property ISGROUP() As Nullable(Of Boolean)
        Get
            Return _ISGROUP
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISGROUP = Value
        End Set
    End Property
    Private _ISHOUSEHOLD As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISHOUSEHOLD field.
    ''' </summary>
    Public Property ISHOUSEHOLD() As Nullable(Of Boolean)
        Get
            Return _ISHOUSEHOLD
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISHOUSEHOLD = Value
        End Set
    End Property
    Private _ISGROUPMEMBER As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISGROUPMEMBER field.
    ''' </summary>
    Public Property ISGROUPMEMBER() As Nullable(Of Boolean)
        Get
            Return _ISGROUPMEMBER
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISGROUPMEMBER = Value
        End Set
    End Property
    Private _HASSTEWARDSHIPPLAN As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the HASSTEWARDSHIPPLAN field.
    ''' </summary>
    Public Property HASSTEWARDSHIPPLAN() As Nullable(Of Boolean)
        Get
            Return _HASSTEWARDSHIPPLAN
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _HASSTEWARDSHIPPLAN = Value
        End Set
    End Property
    Private _ISPLANNEDGIVER As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISPLANNEDGIVER field.
    ''' </summary>
    Public Property ISPLANNEDGIVER() As Nullable(Of Boolean)
        Get
            Return _ISPLANNEDGIVER
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISPLANNEDGIVER = Value
        End Set
    End Property
    Private _ISBANK As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISBANK field.
    ''' </summary>
    Public Property ISBANK() As Nullable(Of Boolean)
        Get
            Return _ISBANK
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISBANK = Value
        End Set
    End Property
    Private _ISCOMMITTEE As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISCOMMITTEE field.
    ''' </summary>
    Public Property ISCOMMITTEE() As Nullable(Of Boolean)
        Get
            Return _ISCOMMITTEE
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISCOMMITTEE = Value
        End Set
    End Property
    Private _ISGRANTOR As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISGRANTOR field.
    ''' </summary>
    Public Property ISGRANTOR() As Nullable(Of Boolean)
        Get
            Return _ISGRANTOR
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISGRANTOR = Value
        End Set
    End Property
    Private _ISSPONSOR As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISSPONSOR field.
    ''' </summary>
    Public Property ISSPONSOR() As Nullable(Of Boolean)
        Get
            Return _ISSPONSOR
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISSPONSOR = Value
        End Set
    End Property
    Private _ISCOMMITTEEMEMBER As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISCOMMITTEEMEMBER field.
    ''' </summary>
    Public Property ISCOMMITTEEMEMBER() As Nullable(Of Boolean)
        Get
            Return _ISCOMMITTEEMEMBER
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISCOMMITTEEMEMBER = Value
        End Set
    End Property
    ''' <summary>
    ''' Held as a byte, so only codes 0 through 255 fit. This class gives no meaning to any code.
    ''' </summary>
    Private _SPONSORTYPECODE As Nullable(Of Byte)
    ''' <summary>
    ''' Gets or sets the value for the SPONSORTYPECODE field.
    ''' </summary>
    Public Property SPONSORTYPECODE() As Nullable(Of Byte)
        Get
            Return _SPONSORTYPECODE
        End Get
        Set(ByVal Value As Nullable(Of Byte))
            _SPONSORTYPECODE = Value
        End Set
    End Property
    Private _ISFACULTY As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISFACULTY field.
    ''' </summary>
    Public Property ISFACULTY() As Nullable(Of Boolean)
        Get
            Return _ISFACULTY
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISFACULTY = Value
        End Set
    End Property
    Private _ISFORMERSPONSOR As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the ISFORMERSPONSOR field.
    ''' </summary>
    Public Property ISFORMERSPONSOR() As Nullable(Of Boolean)
        Get
            Return _ISFORMERSPONSOR
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _ISFORMERSPONSOR = Value
        End Set
    End Property
    Private _HASRECEIVEDFUNDS As Nullable(Of Boolean)
    ''' <summary>
    ''' Gets or sets the value for the HASRECEIVEDFUNDS field.
    ''' </summary>
    Public Property HASRECEIVEDFUNDS() As Nullable(Of Boolean)
        Get
            Return _HASRECEIVEDFUNDS
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _HASRECEIVEDFUNDS = Value
        End Set
    End Property

    ''' <summary>
    '''	Creates a default instance of the class.
    ''' </summary>
    Sub New()
        ' Every property starts as Nothing. Fill them with SetValuesFromDataFormItem or the
        ' setters.
        MyBase.New()
    End Sub

    ''' <summary>
    '''	Creates an instance of the class and initializes
    '''	property values based on the contents of the specified reply.
    ''' </summary>
    ''' <param name="reply">The reply object returned from the service proxy to initialize from or null to do nothing for a null reply object.</param>
    Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
        ' A null reply, or a reply with no DataFormItem, is not an error. The instance comes back
        ' with every property still Nothing.
        If (Not (reply) Is Nothing) Then
            If (Not (reply.DataFormItem) Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End If
    End Sub

    ''' <summary>
    '''	Creates an instance of the class and initializes
    '''	property values based on the contents of the specified 
    '''	web service response xml string.
    ''' </summary>
    ''' <param name="dataFormItemXml">An xml string that is a serialized web service response.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        ' The string is handed to the base class overload of SetValuesFromDataFormItem. No parsing
        ' happens in this class.
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            ' The id comes from ExtendedNetworkPageExpressionViewForm rather than from the
            ' instance, so every instance reports the same form.
            Return ExtendedNetworkPageExpressionViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Copies fields from dfi by name. A property is written only when its read reports success;
    ''' otherwise it keeps its prior value. Calling this again on a loaded instance therefore
    ''' merges: fields absent from the new item are not cleared. The string literals must match the
    ''' form's field names. On a mismatch the read reports failure and the property is left as it
    ''' was, with no error raised here.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim fieldValue As Object = Nothing
        Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

        Dim dataType As Eltelix.DorveTec.XmlTypes.FormFieldDataType = Eltelix.DorveTec.XmlTypes.FormFieldDataType.String
        Dim _string As System.String = Nothing
        ' Nothing on these value-type locals gives their defaults, False, zero and Guid.Empty,
        ' never a null.
        Dim _byte As Byte = Nothing
        Dim _boolean As System.Boolean = Nothing
        Dim _guid As System.Guid = Nothing

        ' Each local is reset to its default before every read, so a value left from the previous
        ' field is never passed into the next call.
        _string = Nothing
        If dfi.TryGetValueForPropertyAssignment("NAME", _string) Then
            Me.NAME = _string
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISINACTIVE", _boolean) Then
            ' Because the local is a non-nullable Boolean, a successful read always stores True or
            ' False. This path never sets a flag back to Nothing.
            Me.ISINACTIVE = _boolean
        End If
        _string = Nothing
        If dfi.TryGetValueForPropertyAssignment("LOOKUPID", _string) Then
            Me.LOOKUPID = _string
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIASTRICT", _boolean) Then
            Me.VALIDSEARCHCRITERIASTRICT = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIARELAXED", _boolean) Then
            Me.VALIDSEARCHCRITERIARELAXED = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISFUNDRAISER", _boolean) Then
            Me.ISFUNDRAISER = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("DECEASED", _boolean) Then
            Me.DECEASED = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISORG", _boolean) Then
            Me.ISORG = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISSELF", _boolean) Then
            Me.ISSELF = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISPROSPECT", _boolean) Then
            Me.ISPROSPECT = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISFORMERPROSPECT", _boolean) Then
            Me.ISFORMERPROSPECT = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISFORMERFUNDRAISER", _boolean) Then
            Me.ISFORMERFUNDRAISER = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISVOLUNTEER", _boolean) Then
            Me.ISVOLUNTEER = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISFORMERVOLUNTEER", _boolean) Then
            Me.ISFORMERVOLUNTEER = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISCOMMUNITYMEMBER", _boolean) Then
            Me.ISCOMMUNITYMEMBER = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISREGISTRANT", _boolean) Then
            Me.ISREGISTRANT = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISVENDOR", _boolean) Then
            Me.ISVENDOR = _boolean
        End If
        _guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("APPUSERID", _guid) Then
            Me.APPUSERID = _guid
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ATTRIBUTEDEFINED", _boolean) Then
            Me.ATTRIBUTEDEFINED = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("SMARTFIELDDEFINED", _boolean) Then
            Me.SMARTFIELDDEFINED = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("UPDATEPENDING", _boolean) Then
            Me.UPDATEPENDING = _boolean
        End If
        _guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", _guid) Then
            Me.CONSTITUENTID = _guid
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", _boolean) Then
            Me.HASSPOUSE = _boolean
        End If
        ' AGE is handled apart from the other fields. The raw field value is fetched with
        ' TryGetValue and converted here rather than through TryGetValueForPropertyAssignment.
        fieldValue = Nothing
        dataFormFieldValue = Nothing
        dataType = XmlTypes.FormFieldDataType.Integer
        If dfi.TryGetValue("AGE", dataFormFieldValue) Then
            ' A missing entry, a Nothing entry, a Nothing value or DBNull all leave AGE unchanged,
            ' and none of them is an error.
            If Not (dataFormFieldValue Is Nothing) Then
                fieldValue = dataFormFieldValue.Value
                ' The empty branch skips the assignment for null and DBNull.
                If ((fieldValue Is Nothing) OrElse TypeOf (fieldValue) Is System.DBNull) Then
                Else
                    If (TypeOf (fieldValue) Is System.String) Then
                        ' Text values are converted by DataListUtility.DataListStringValueToInt.
                        ' That method decides what non-numeric text yields.
                        Me.AGE = DataListUtility.DataListStringValueToInt(CType(fieldValue, String))
                    Else
                        ' Any other value is cast straight to a nullable Integer. If that cast
                        ' throws, SetValues stops, and every field after AGE keeps its prior
                        ' value.
                        Me.AGE = CType(fieldValue, System.Nullable(Of Integer))
                    End If
                End If
            End If
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISALUMNUS", _boolean) Then
            Me.ISALUMNUS = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISSTUDENT", _boolean) Then
            Me.ISSTUDENT = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISFORMERSTUDENT", _boolean) Then
            Me.ISFORMERSTUDENT = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISGROUP", _boolean) Then
            Me.ISGROUP = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", _boolean) Then
            Me.ISHOUSEHOLD = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISGROUPMEMBER", _boolean) Then
            Me.ISGROUPMEMBER = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("HASSTEWARDSHIPPLAN", _boolean) Then
            Me.HASSTEWARDSHIPPLAN = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISPLANNEDGIVER", _boolean) Then
            Me.ISPLANNEDGIVER = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISBANK", _boolean) Then
            Me.ISBANK = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEE", _boolean) Then
            Me.ISCOMMITTEE = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISGRANTOR", _boolean) Then
            Me.ISGRANTOR = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISSPONSOR", _boolean) Then
            Me.ISSPONSOR = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEEMEMBER", _boolean) Then
            Me.ISCOMMITTEEMEMBER = _boolean
        End If
        _byte = Nothing
        ' Read through a Byte local, so on success SPONSORTYPECODE always holds a code from 0 to
        ' 255.
        If dfi.TryGetValueForPropertyAssignment("SPONSORTYPECODE", _byte) Then
            Me.SPONSORTYPECODE = _byte
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISFACULTY", _boolean) Then
            Me.ISFACULTY = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISFORMERSPONSOR", _boolean) Then
            Me.ISFORMERSPONSOR = _boolean
        End If
        _boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("HASRECEIVEDFUNDS", _boolean) Then
            Me.HASRECEIVEDFUNDS = _boolean
        End If
    End Sub


    ''' <summary>
    '''	Sets property values based on the contents of the specified data form item.
    ''' </summary>
    ''' <param name="dataFormItem">The data form item to set values from or Nothing to set default values.</param>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        ' Delegates to SetValues, so the same merge rule applies: fields absent from dataFormItem
        ' keep their current values.
        Me.SetValues(dataFormItem)
    End Sub
End Class

End Namespace
