' Holds a strongly typed copy of one relationship record for display, built from a data form item
' returned by the form-loading service. Values arrive through one of three constructors: an empty
' one, one that takes a load reply and copies its DataFormItem, and one that takes the item's XML.
' The reply path and the override of SetValuesFromDataFormItem both end in SetValues, which reads
' each field by its upper-case key and writes it into the matching property only when the item
' supplies it. DataFormInstanceID ties every instance to the SpecId of RelationshipViewForm, so
' the data always reports the form it belongs to.
Namespace ViewForms.Relationship

''' <summary>
''' Encapsulates a strongly-typed view of a relationship record for initial bind or selected record changed bind.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData

#Region "Form and Field Properties"

#Region "RECIPROCALCONSTITUENTID"
    ''' <summary>
    ''' The Guid, date and Boolean backing fields are Nullable, so a value the form item never
    ''' supplied stays Nothing and is not mistaken for Guid.Empty or False.
    ''' </summary>
    Dim _RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)

    Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of System.Guid)
        Get
            Return _RECIPROCALCONSTITUENTID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            _RECIPROCALCONSTITUENTID = value
        End Set
    End Property
#End Region

#Region "RELATIONSHIPCONSTITUENTID"
    Dim _RELATIONSHIPCONSTITUENTID As System.Nullable(Of System.Guid)

    Public Property RELATIONSHIPCONSTITUENTID() As System.Nullable(Of System.Guid)
        Get
            Return _RELATIONSHIPCONSTITUENTID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            _RELATIONSHIPCONSTITUENTID = value
        End Set
    End Property
#End Region

#Region "CONSTITUENTNAME"
    ''' <summary>
    ''' String fields need no Nullable wrapper; they start as Nothing until SetValues finds their
    ''' key.
    ''' </summary>
    Dim _CONSTITUENTNAME As String

    Public Property CONSTITUENTNAME() As String
        Get
            Return _CONSTITUENTNAME
        End Get
        Set(ByVal value As String)
            _CONSTITUENTNAME = value
        End Set
    End Property
#End Region

#Region "RECIPROCALCONSTITUENTNAME"
    Dim _RECIPROCALCONSTITUENTNAME As String

    Public Property RECIPROCALCONSTITUENTNAME() As String
        Get
            Return _RECIPROCALCONSTITUENTNAME
        End Get
        Set(ByVal value As String)
            _RECIPROCALCONSTITUENTNAME = value
        End Set
    End Property
#End Region

#Region "RELATIONSHIPTYPECODE"
    Dim _RELATIONSHIPTYPECODE As String

    Public Property RELATIONSHIPTYPECODE() As String
        Get
            Return _RELATIONSHIPTYPECODE
        End Get
        Set(ByVal value As String)
            _RELATIONSHIPTYPECODE = value
        End Set
    End Property
#End Region

#Region "RECIPROCALTYPECODE"
    Dim _RECIPROCALTYPECODE As String

    Public Property RECIPROCALTYPECODE() As String
        Get
            Return _RECIPROCALTYPECODE
        End Get
        Set(ByVal value As String)
            _RECIPROCALTYPECODE = value
        End Set
    End Property
#End Region

#Region "STARTDATE"
    ''' <summary>
    ''' STARTDATE and ENDDATE are stored independently of each other; nothing in this class compares
    ''' them.
    ''' </summary>
    Dim _STARTDATE As System.Nullable(Of System.DateTime)

    Public Property STARTDATE() As System.Nullable(Of System.DateTime)
        Get
            Return _STARTDATE
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _STARTDATE = value
        End Set
    End Property
#End Region

#Region "ENDDATE"
    Dim _ENDDATE As System.Nullable(Of System.DateTime)

    Public Property ENDDATE() As System.Nullable(Of System.DateTime)
        Get
            Return _ENDDATE
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _ENDDATE = value
        End Set
    End Property
#End Region

#Region "ISSPOUSE"
    ''' <summary>
    ''' SetValues only ever writes True or False here, but the field stays Nothing on an instance
    ''' whose form item lacked the ISSPOUSE key.
    ''' </summary>
    Dim _ISSPOUSE As System.Nullable(Of System.Boolean)

    Public Property ISSPOUSE() As System.Nullable(Of System.Boolean)
        Get
            Return _ISSPOUSE
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _ISSPOUSE = value
        End Set
    End Property
#End Region

#Region "PRIMARYRECOGNITIONRELATIONSHIPEXISTS"
    Dim _PRIMARYRECOGNITIONRELATIONSHIPEXISTS As System.Nullable(Of System.Boolean)

    Public Property PRIMARYRECOGNITIONRELATIONSHIPEXISTS() As System.Nullable(Of System.Boolean)
        Get
            Return _PRIMARYRECOGNITIONRELATIONSHIPEXISTS
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _PRIMARYRECOGNITIONRELATIONSHIPEXISTS = value
        End Set
    End Property
#End Region

#Region "PRIMARYRECOGNITIONTYPECODE"
    Dim _PRIMARYRECOGNITIONTYPECODE As String

    Public Property PRIMARYRECOGNITIONTYPECODE() As String
        Get
            Return _PRIMARYRECOGNITIONTYPECODE
        End Get
        Set(ByVal value As String)
            _PRIMARYRECOGNITIONTYPECODE = value
        End Set
    End Property
#End Region

#Region "PRIMARYRECOGNITIONMATCHFACTOR"
    ''' <summary>
    ''' Unlike the other value fields, the match factors are plain Decimal. A new instance therefore
    ''' reads 0, and a missing or null value in the form item cannot be told apart from a real 0.
    ''' </summary>
    Dim _PRIMARYRECOGNITIONMATCHFACTOR As Decimal

    Public Property PRIMARYRECOGNITIONMATCHFACTOR() As Decimal
        Get
            Return _PRIMARYRECOGNITIONMATCHFACTOR
        End Get
        Set(ByVal value As Decimal)
            _PRIMARYRECOGNITIONMATCHFACTOR = value
        End Set
    End Property
#End Region

#Region "RECIPROCALRECOGNITIONRELATIONSHIPEXISTS"
    Dim _RECIPROCALRECOGNITIONRELATIONSHIPEXISTS As System.Nullable(Of System.Boolean)

    Public Property RECIPROCALRECOGNITIONRELATIONSHIPEXISTS() As System.Nullable(Of System.Boolean)
        Get
            Return _RECIPROCALRECOGNITIONRELATIONSHIPEXISTS
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _RECIPROCALRECOGNITIONRELATIONSHIPEXISTS = value
        End Set
    End Property
#End Region

#Region "RECIPROCALRECOGNITIONTYPECODE"
    Dim _RECIPROCALRECOGNITIONTYPECODE As String

    Public Property RECIPROCALRECOGNITIONTYPECODE() As String
        Get
            Return _RECIPROCALRECOGNITIONTYPECODE
        End Get
        Set(ByVal value As String)
            _RECIPROCALRECOGNITIONTYPECODE = value
        End Set
    End Property
#End Region

#Region "RECIPROCALRECOGNITIONMATCHFACTOR"
    ''' <summary>
    ''' This field is filled by the same null-tolerant conversion in SetValues as
    ''' PRIMARYRECOGNITIONMATCHFACTOR, and it likewise stays at 0 when absent.
    ''' </summary>
    Dim _RECIPROCALRECOGNITIONMATCHFACTOR As Decimal

    Public Property RECIPROCALRECOGNITIONMATCHFACTOR() As Decimal
        Get
            Return _RECIPROCALRECOGNITIONMATCHFACTOR
        End Get
        Set(ByVal value As Decimal)
            _RECIPROCALRECOGNITIONMATCHFACTOR = value
        End Set
    End Property
#End Region

#Region "RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS"
    Dim _RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS As System.Nullable(Of System.Boolean)

    Public Property RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS() As System.Nullable(Of System.Boolean)
        Get
            Return _RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS = value
        End Set
    End Property
#End Region

#Region "ISCONTACT"
    Dim _ISCONTACT As System.Nullable(Of System.Boolean)

    Public Property ISCONTACT() As System.Nullable(Of System.Boolean)
        Get
            Return _ISCONTACT
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _ISCONTACT = value
        End Set
    End Property
#End Region

#Region "ISPRIMARYCONTACT"
    Dim _ISPRIMARYCONTACT As System.Nullable(Of System.Boolean)

    Public Property ISPRIMARYCONTACT() As System.Nullable(Of System.Boolean)
        Get
            Return _ISPRIMARYCONTACT
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _ISPRIMARYCONTACT = value
        End Set
    End Property
#End Region

#Region "CONTACTTYPECODE"
    Dim _CONTACTTYPECODE As String

    Public Property CONTACTTYPECODE() As String
        Get
            Return _CONTACTTYPECODE
        End Get
        Set(ByVal value As String)
            _CONTACTTYPECODE = value
        End Set
    End Property
#End Region

#Region "HASJOBINFO"
    ''' <summary>
    ''' HASJOBINFO is stored alongside the job fields below. Setting it neither clears nor checks
    ''' JOBTITLE, the codes or the job dates, because SetValues reads each of those from the form
    ''' item on its own.
    ''' </summary>
    Dim _HASJOBINFO As System.Nullable(Of System.Boolean)

    Public Property HASJOBINFO() As System.Nullable(Of System.Boolean)
        Get
            Return _HASJOBINFO
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _HASJOBINFO = value
        End Set
    End Property
#End Region

#Region "JOBTITLE"
    Dim _JOBTITLE As String

    Public Property JOBTITLE() As String
        Get
            Return _JOBTITLE
        End Get
        Set(ByVal value As String)
            _JOBTITLE = value
        End Set
    End Property
#End Region

#Region "CAREERLEVELCODE"
    Dim _CAREERLEVELCODE As String

    Public Property CAREERLEVELCODE() As String
        Get
            Return _CAREERLEVELCODE
        End Get
        Set(ByVal value As String)
            _CAREERLEVELCODE = value
        End Set
    End Property
#End Region

#Region "JOBCATEGORYCODE"
    Dim _JOBCATEGORYCODE As String

    Public Property JOBCATEGORYCODE() As String
        Get
            Return _JOBCATEGORYCODE
        End Get
        Set(ByVal value As String)
            _JOBCATEGORYCODE = value
        End Set
    End Property
#End Region

#Region "INDUSTRYCODE"
    Dim _INDUSTRYCODE As String

    Public Property INDUSTRYCODE() As String
        Get
            Return _INDUSTRYCODE
        End Get
        Set(ByVal value As String)
            _INDUSTRYCODE = value
        End Set
    End Property
#End Region

#Region "JOBSTARTDATE"
    Dim _JOBSTARTDATE As System.Nullable(Of System.DateTime)

    Public Property JOBSTARTDATE() As System.Nullable(Of System.DateTime)
        Get
            Return _JOBSTARTDATE
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _JOBSTARTDATE = value
        End Set
    End Property
#End Region

#Region "JOBENDDATE"
    Dim _JOBENDDATE As System.Nullable(Of System.DateTime)

    Public Property JOBENDDATE() As System.Nullable(Of System.DateTime)
        Get
            Return _JOBENDDATE
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _JOBENDDATE = value
        End Set
    End Property
#End Region

#Region "COMMENTS"
    Dim _COMMENTS As String

    Public Property COMMENTS() As String
        Get
            Return _COMMENTS
        End Get
        Set(ByVal value As String)
            _COMMENTS = value
        End Set
    End Property
#End Region

#End Region


#Region "Constructors"

    ''' <summary>
    ''' Initializes a new instance of the <see cref="RelationshipViewFormData"/> class.
    ''' </summary>
    Public Sub New ()
        ' Leaves every property at its default: Nothing for the Nullable and String fields, and 0
        ' for the two match factors.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="RelationshipViewFormData"/> class.
    ''' </summary>
    ''' <param name="reply">The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply" /> object used to initialize this object.</param>
    Public Sub New(Byval reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
        MyBase.new()
        ' A Nothing reply, or a reply without a DataFormItem, yields an empty instance instead of
        ' an exception, since SetValues would dereference the item at once.
        If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
            ' Calls the Friend SetValues directly rather than the public override; both run the
            ' same field-by-field copy.
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="RelationshipViewFormData"/> class.
    ''' </summary>
    ''' <param name="dataFormItemXml">The XML representation of a dataFormItem object used to initialize this object.</param>
    Public Sub New(Byval dataFormItemXml As String)
        MyBase.new()
        ' Unlike the reply constructor, no Nothing check is made here; the XML string is passed
        ' straight to SetValuesFromDataFormItem.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

#Region "FormData overrides and implementation"

    ''' <summary>Gets the <b>DataFormInstanceID</b> for this form data.</summary>
    ''' <value>The <see cref="System.Guid" />.</value>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            ' The value comes from the shared SpecId of the form class rather than from any field,
            ' so it is the same for every instance whatever data was loaded.
            Return RelationshipViewForm.SpecId
        End Get
    End Property


    ''' <summary>
    ''' Copies each known key from dfi into the matching property. No block reads another property,
    ''' so the order of the blocks affects only how far the copy gets if a conversion throws. An
    ''' absent key, where TryGetValueForPropertyAssignment returns False, leaves the property
    ''' untouched, so calling this again on a filled instance only overwrites the fields the new
    ''' item carries. dfi must not be Nothing, because the first call on it would raise
    ''' NullReferenceException.
    ''' </summary>
    Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

#Region "RECIPROCALCONSTITUENTID"
        ' The local only receives the ByRef result; its Guid.Empty start value reaches the
        ' property only through a successful lookup.
        Dim RECIPROCALCONSTITUENTID_Value As System.Guid = Guid.Empty
        ' On success the non-nullable Guid widens to Nullable(Of Guid) in the assignment, so a
        ' found key always gives the property a value.
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", RECIPROCALCONSTITUENTID_Value) Then
            Me.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID_Value
        End If
#End Region ' RECIPROCALCONSTITUENTID

#Region "RELATIONSHIPCONSTITUENTID"
        Dim RELATIONSHIPCONSTITUENTID_Value As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", RELATIONSHIPCONSTITUENTID_Value) Then
            Me.RELATIONSHIPCONSTITUENTID = RELATIONSHIPCONSTITUENTID_Value
        End If
#End Region ' RELATIONSHIPCONSTITUENTID

#Region "CONSTITUENTNAME"
        ' String locals start as Nothing. A found key copies whatever string the lookup returns,
        ' with no trimming or validation.
        Dim CONSTITUENTNAME_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", CONSTITUENTNAME_Value) Then
            Me.CONSTITUENTNAME = CONSTITUENTNAME_Value
        End If
#End Region ' CONSTITUENTNAME

#Region "RECIPROCALCONSTITUENTNAME"
        Dim RECIPROCALCONSTITUENTNAME_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", RECIPROCALCONSTITUENTNAME_Value) Then
            Me.RECIPROCALCONSTITUENTNAME = RECIPROCALCONSTITUENTNAME_Value
        End If
#End Region ' RECIPROCALCONSTITUENTNAME

#Region "RELATIONSHIPTYPECODE"
        Dim RELATIONSHIPTYPECODE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODE", RELATIONSHIPTYPECODE_Value) Then
            Me.RELATIONSHIPTYPECODE = RELATIONSHIPTYPECODE_Value
        End If
#End Region ' RELATIONSHIPTYPECODE

#Region "RECIPROCALTYPECODE"
        Dim RECIPROCALTYPECODE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODE", RECIPROCALTYPECODE_Value) Then
            Me.RECIPROCALTYPECODE = RECIPROCALTYPECODE_Value
        End If
#End Region ' RECIPROCALTYPECODE

#Region "STARTDATE"
        ' Date locals are declared Nullable, unlike the Guid and Boolean locals, so a Nothing
        ' result from a successful lookup would be copied unchanged.
        Dim STARTDATE_Value As Nullable(Of System.DateTime) = Nothing
        If dfi.TryGetValueForPropertyAssignment("STARTDATE", STARTDATE_Value) Then
            Me.STARTDATE = STARTDATE_Value
        End If
#End Region ' STARTDATE

#Region "ENDDATE"
        Dim ENDDATE_Value As Nullable(Of System.DateTime) = Nothing
        If dfi.TryGetValueForPropertyAssignment("ENDDATE", ENDDATE_Value) Then
            Me.ENDDATE = ENDDATE_Value
        End If
#End Region ' ENDDATE

#Region "ISSPOUSE"
        ' In Visual Basic, assigning Nothing to a Boolean gives False, so this local starts as
        ' False and not as a null value.
        Dim ISSPOUSE_Value As Boolean = Nothing
        ' When the key is found, the plain Boolean widens to Nullable(Of Boolean), so ISSPOUSE
        ' ends up True or False. It is Nothing only if the key is absent and the property was
        ' never set before.
        If dfi.TryGetValueForPropertyAssignment("ISSPOUSE", ISSPOUSE_Value) Then
            Me.ISSPOUSE = ISSPOUSE_Value
        End If
#End Region ' ISSPOUSE

#Region "PRIMARYRECOGNITIONRELATIONSHIPEXISTS"
        Dim PRIMARYRECOGNITIONRELATIONSHIPEXISTS_Value As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONRELATIONSHIPEXISTS", PRIMARYRECOGNITIONRELATIONSHIPEXISTS_Value) Then
            Me.PRIMARYRECOGNITIONRELATIONSHIPEXISTS = PRIMARYRECOGNITIONRELATIONSHIPEXISTS_Value
        End If
#End Region ' PRIMARYRECOGNITIONRELATIONSHIPEXISTS

#Region "PRIMARYRECOGNITIONTYPECODE"
        Dim PRIMARYRECOGNITIONTYPECODE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODE", PRIMARYRECOGNITIONTYPECODE_Value) Then
            Me.PRIMARYRECOGNITIONTYPECODE = PRIMARYRECOGNITIONTYPECODE_Value
        End If
#End Region ' PRIMARYRECOGNITIONTYPECODE

#Region "PRIMARYRECOGNITIONMATCHFACTOR"
        ' The match factor does not use TryGetValueForPropertyAssignment. It reads the raw
        ' DataFormFieldValue instead, so the stored object can be converted by hand into the
        ' non-nullable Decimal property.
        Dim PRIMARYRECOGNITIONMATCHFACTOR_Dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim PRIMARYRECOGNITIONMATCHFACTOR_ObjectValue As Object = Nothing
        If dfi.TryGetValue("PRIMARYRECOGNITIONMATCHFACTOR", PRIMARYRECOGNITIONMATCHFACTOR_Dfv) Then
            ' A key may be present but map to a Nothing field value; that case leaves the property
            ' as it was.
            If PRIMARYRECOGNITIONMATCHFACTOR_Dfv IsNot Nothing Then
                PRIMARYRECOGNITIONMATCHFACTOR_ObjectValue = PRIMARYRECOGNITIONMATCHFACTOR_Dfv.Value
                ' Both Nothing and DBNull.Value count as no value. This keeps CDec from being
                ' handed a null and leaves the property at its previous value, which is 0 on a
                ' fresh instance.
                If PRIMARYRECOGNITIONMATCHFACTOR_ObjectValue IsNot Nothing AndAlso PRIMARYRECOGNITIONMATCHFACTOR_ObjectValue IsNot DBNull.Value Then
                    ' The conversion is chosen by runtime type: a String goes to the data-list
                    ' helper, and any other object goes to CDec.
                    If TypeOf(PRIMARYRECOGNITIONMATCHFACTOR_ObjectValue) Is String Then
                        ' The text form is parsed by DataListUtility.DataListStringValueToDec
                        ' instead of CDec, so the format that helper accepts decides the result.
                        Me.PRIMARYRECOGNITIONMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(PRIMARYRECOGNITIONMATCHFACTOR_ObjectValue))
                    Else
                        ' For a boxed number CDec converts directly: a boxed Double 0.25 becomes
                        ' 0.25D, and a boxed Integer 2 becomes 2D. A value CDec cannot convert
                        ' raises an exception that escapes SetValues and leaves every later field
                        ' unset.
                        Me.PRIMARYRECOGNITIONMATCHFACTOR = CDec(PRIMARYRECOGNITIONMATCHFACTOR_ObjectValue)
                    End If
                End If
            End If
        End If
#End Region ' PRIMARYRECOGNITIONMATCHFACTOR

#Region "RECIPROCALRECOGNITIONRELATIONSHIPEXISTS"
        ' The Boolean flags from here on follow the same lookup pattern as ISSPOUSE, with False as
        ' the local's start value and True or False as the stored result.
        Dim RECIPROCALRECOGNITIONRELATIONSHIPEXISTS_Value As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONRELATIONSHIPEXISTS", RECIPROCALRECOGNITIONRELATIONSHIPEXISTS_Value) Then
            Me.RECIPROCALRECOGNITIONRELATIONSHIPEXISTS = RECIPROCALRECOGNITIONRELATIONSHIPEXISTS_Value
        End If
#End Region ' RECIPROCALRECOGNITIONRELATIONSHIPEXISTS

#Region "RECIPROCALRECOGNITIONTYPECODE"
        Dim RECIPROCALRECOGNITIONTYPECODE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODE", RECIPROCALRECOGNITIONTYPECODE_Value) Then
            Me.RECIPROCALRECOGNITIONTYPECODE = RECIPROCALRECOGNITIONTYPECODE_Value
        End If
#End Region ' RECIPROCALRECOGNITIONTYPECODE

#Region "RECIPROCALRECOGNITIONMATCHFACTOR"
        ' This uses the same manual conversion as the primary match factor. A missing key, a
        ' Nothing field value and DBNull all leave the property unchanged; strings go to the
        ' data-list helper, and other values go to CDec.
        Dim RECIPROCALRECOGNITIONMATCHFACTOR_Dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim RECIPROCALRECOGNITIONMATCHFACTOR_ObjectValue As Object = Nothing
        If dfi.TryGetValue("RECIPROCALRECOGNITIONMATCHFACTOR", RECIPROCALRECOGNITIONMATCHFACTOR_Dfv) Then
            If RECIPROCALRECOGNITIONMATCHFACTOR_Dfv IsNot Nothing Then
                RECIPROCALRECOGNITIONMATCHFACTOR_ObjectValue = RECIPROCALRECOGNITIONMATCHFACTOR_Dfv.Value
                If RECIPROCALRECOGNITIONMATCHFACTOR_ObjectValue IsNot Nothing AndAlso RECIPROCALRECOGNITIONMATCHFACTOR_ObjectValue IsNot DBNull.Value Then
                    If TypeOf(RECIPROCALRECOGNITIONMATCHFACTOR_ObjectValue) Is String Then
                        Me.RECIPROCALRECOGNITIONMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(RECIPROCALRECOGNITIONMATCHFACTOR_ObjectValue))
                    Else
                        ' A failing CDec here stops SetValues before
                        ' RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS and the contact and
                        ' job fields are read.
                        Me.RECIPROCALRECOGNITIONMATCHFACTOR = CDec(RECIPROCALRECOGNITIONMATCHFACTOR_ObjectValue)
                    End If
                End If
            End If
        End If
#End Region ' RECIPROCALRECOGNITIONMATCHFACTOR

#Region "RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS"
        Dim RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS_Value As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS", RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS_Value) Then
            Me.RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS = RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS_Value
        End If
#End Region ' RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS

#Region "ISCONTACT"
        Dim ISCONTACT_Value As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISCONTACT", ISCONTACT_Value) Then
            Me.ISCONTACT = ISCONTACT_Value
        End If
#End Region ' ISCONTACT

#Region "ISPRIMARYCONTACT"
        Dim ISPRIMARYCONTACT_Value As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", ISPRIMARYCONTACT_Value) Then
            Me.ISPRIMARYCONTACT = ISPRIMARYCONTACT_Value
        End If
#End Region ' ISPRIMARYCONTACT

#Region "CONTACTTYPECODE"
        Dim CONTACTTYPECODE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODE", CONTACTTYPECODE_Value) Then
            Me.CONTACTTYPECODE = CONTACTTYPECODE_Value
        End If
#End Region ' CONTACTTYPECODE

#Region "HASJOBINFO"
        Dim HASJOBINFO_Value As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("HASJOBINFO", HASJOBINFO_Value) Then
            Me.HASJOBINFO = HASJOBINFO_Value
        End If
#End Region ' HASJOBINFO

#Region "JOBTITLE"
        Dim JOBTITLE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("JOBTITLE", JOBTITLE_Value) Then
            Me.JOBTITLE = JOBTITLE_Value
        End If
#End Region ' JOBTITLE

#Region "CAREERLEVELCODE"
        Dim CAREERLEVELCODE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("CAREERLEVELCODE", CAREERLEVELCODE_Value) Then
            Me.CAREERLEVELCODE = CAREERLEVELCODE_Value
        End If
#End Region ' CAREERLEVELCODE

#Region "JOBCATEGORYCODE"
        Dim JOBCATEGORYCODE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("JOBCATEGORYCODE", JOBCATEGORYCODE_Value) Then
            Me.JOBCATEGORYCODE = JOBCATEGORYCODE_Value
        End If
#End Region ' JOBCATEGORYCODE

#Region "INDUSTRYCODE"
        Dim INDUSTRYCODE_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODE", INDUSTRYCODE_Value) Then
            Me.INDUSTRYCODE = INDUSTRYCODE_Value
        End If
#End Region ' INDUSTRYCODE

#Region "JOBSTARTDATE"
        ' Job dates use Nullable locals like STARTDATE and ENDDATE, so the lookup result is copied
        ' without widening.
        Dim JOBSTARTDATE_Value As Nullable(Of System.DateTime) = Nothing
        If dfi.TryGetValueForPropertyAssignment("JOBSTARTDATE", JOBSTARTDATE_Value) Then
            Me.JOBSTARTDATE = JOBSTARTDATE_Value
        End If
#End Region ' JOBSTARTDATE

#Region "JOBENDDATE"
        Dim JOBENDDATE_Value As Nullable(Of System.DateTime) = Nothing
        If dfi.TryGetValueForPropertyAssignment("JOBENDDATE", JOBENDDATE_Value) Then
            Me.JOBENDDATE = JOBENDDATE_Value
        End If
#End Region ' JOBENDDATE

#Region "COMMENTS"
        ' COMMENTS is the last key read, so an exception in any earlier block leaves it unset.
        Dim COMMENTS_Value As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("COMMENTS", COMMENTS_Value) Then
            Me.COMMENTS = COMMENTS_Value
        End If
#End Region ' COMMENTS

    End Sub

    ''' <summary>
    ''' Sets values for this form data from the specified <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem" />.
    ''' </summary>
    ''' <param name="dataFormItem">The <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem" /> object.</param>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' The public override adds nothing to SetValues, so its callers must also pass a
        ' DataFormItem that is not Nothing.
        SetValues(dataFormItem)
    End Sub

#End Region

End Class

End Namespace
