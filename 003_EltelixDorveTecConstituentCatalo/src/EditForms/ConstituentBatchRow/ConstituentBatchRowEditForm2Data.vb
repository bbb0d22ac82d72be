Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

Namespace EditForms.ConstituentBatchRow
''' <summary>
''' Holds every field of the batch-row edit form as a typed property and converts both ways with a
''' DataFormItem: SetValues reads one in, BuildDataFormItemForSave writes one out. Both methods
''' address each field by its string name, so a property rename must keep the quoted key unchanged
''' in both places, or the value silently stops loading and saving.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentBatchRowEditForm2Data
    Inherits EditFormData

#Region "Public Field Properties (fields defined on the form)"
    ''' <summary>
    ''' A non-nullable enum, so it always holds a value. An unloaded row reads as Individual (0),
    ''' and that value is sent on save.
    ''' </summary>
    Public Property ISORGANIZATION As ISORGANIZATIONVALUES
    ''' <summary>
    ''' Strings start as Nothing. SetValues assigns KEYNAME only when the item has that key, and the
    ''' save path passes whatever reference the property holds, Nothing included, to
    ''' SetValueIfNotNull.
    ''' </summary>
    Public Property KEYNAME As String
    ''' <summary>
    ''' FIRSTNAME, MIDDLENAME, MAIDENNAME and NICKNAME follow the same string pattern as KEYNAME.
    ''' Each is read and written under a key spelled exactly like its property name.
    ''' </summary>
    Public Property FIRSTNAME As String
    Public Property MIDDLENAME As String
    Public Property MAIDENNAME As String
    Public Property NICKNAME As String
    ''' <summary>
    ''' The code IDs are nullable, but SetValues reads them through a plain Guid. After a successful
    ''' lookup the property holds a value, and only a missing key leaves it Nothing.
    ''' </summary>
    Public Property TITLECODEID As Nullable(Of System.Guid)
    Public Property SUFFIXCODEID As Nullable(Of System.Guid)
    ''' <summary>
    ''' Not wrapped in Nullable. Load fills it from a storage string or a typed FuzzyDate, and save
    ''' calls ToStorageString on it directly instead of passing the object itself.
    ''' </summary>
    Public Property BIRTHDATE As FuzzyDate
    ''' <summary>
    ''' As an enum it starts at Unknown (0). SetValues overwrites it only when the GENDERCODE key is
    ''' present, and the save path writes the current member on every call.
    ''' </summary>
    Public Property GENDERCODE As GENDERCODEVALUES
    Public Property WEBADDRESS As String
    Public Property INDUSTRYCODEID As Nullable(Of System.Guid)
    Public Property PARENTCORPID As Nullable(Of System.Guid)
    ''' <summary>
    ''' Nullable, so an unknown count stays distinct from zero. Load accepts text, which is parsed,
    ''' or a boxed number, which is converted, and save boxes the nullable so an empty value reaches
    ''' SetValueIfNotNull as Nothing.
    ''' </summary>
    Public Property NUMEMPLOYEES As Nullable(Of Int32)
    Public Property NUMSUBSIDIARIES As Nullable(Of Int32)
    ''' <summary>
    ''' The individual's address is spread over ADDRESS_-prefixed properties. Each is loaded and
    ''' saved under its own key, so a partial item can fill some address parts and leave the others
    ''' as they were.
    ''' </summary>
    Public Property ADDRESS_ADDRESSTYPECODEID As Nullable(Of System.Guid)
    Public Property ADDRESS_COUNTRYID As Nullable(Of System.Guid)
    Public Property ADDRESS_ADDRESSBLOCK As String
    Public Property ADDRESS_CITY As String
    Public Property ADDRESS_STATEID As Nullable(Of System.Guid)
    Public Property ADDRESS_POSTCODE As String
    ''' <summary>
    ''' Nullable Boolean. It is loaded through a plain Boolean, and on save an unset value boxes to
    ''' Nothing rather than to False.
    ''' </summary>
    Public Property ADDRESS_DONOTMAIL As Nullable(Of Boolean)
    ''' <summary>
    ''' The collections are public array fields, not properties. Loading replaces the whole array.
    ''' Nothing means "never loaded or set", and on save it is kept apart from an empty array.
    ''' </summary>
    Public PHONES As PHONES_DATAITEM()
    ''' <summary>
    ''' The single email is held as two flat properties, a type code ID and the address string, each
    ''' loaded and saved under its own key.
    ''' </summary>
    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As Nullable(Of System.Guid)
    Public Property EMAILADDRESS_EMAILADDRESS As String
    Public Property CUSTOMIDENTIFIER As String
    ''' <summary>
    ''' Loaded with the same string-or-number handling as NUMEMPLOYEES. It is separate from
    ''' PHONES_DATAITEM.SEQUENCE, which belongs to each phone row.
    ''' </summary>
    Public Property SEQUENCE As Nullable(Of Int32)
    ''' <summary>
    ''' CART, DPC and LOT are extra address strings handled like ADDRESS_CITY: copied in on load
    ''' when present and handed over unchanged on save.
    ''' </summary>
    Public Property ADDRESS_CART As String
    Public Property ADDRESS_DPC As String
    Public Property ADDRESS_LOT As String
    ''' <summary>
    ''' MonthDay values go through DataListStringValueToMonthDay when they arrive as text and
    ''' through ToStorageString on save, so start and end move as strings in both directions.
    ''' </summary>
    Public Property ADDRESS_STARTDATE As MonthDay
    Public Property ADDRESS_ENDDATE As MonthDay
    ''' <summary>
    ''' Four IDs that select a name format for the addressee and the salutation. Each is a nullable
    ''' Guid read through the plain-Guid lookup, independent of the other three.
    ''' </summary>
    Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As Nullable(Of System.Guid)
    Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As Nullable(Of System.Guid)
    Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As Nullable(Of System.Guid)
    Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As Nullable(Of System.Guid)
    ''' <summary>
    ''' Loaded through a plain Boolean like ADDRESS_DONOTMAIL and saved as the boxed nullable, so it
    ''' can be True, False or Nothing on save.
    ''' </summary>
    Public Property ISDECEASED As Nullable(Of Boolean)
    ''' <summary>
    ''' Parsed and written like BIRTHDATE. Nothing in this class ties it to ISDECEASED; the two are
    ''' loaded and saved independently.
    ''' </summary>
    Public Property DECEASEDDATE As FuzzyDate
    ''' <summary>
    ''' One education record is spread over EDUCATIONALHISTORY_ properties. Its majors and minors
    ''' are held separately in the EDUCATIONALMAJOR and EDUCATIONALMINOR arrays.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As Nullable(Of System.Guid)
    Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As Nullable(Of Boolean)
    Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID As Nullable(Of System.Guid)
    Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID As Nullable(Of System.Guid)
    ''' <summary>
    ''' An enum, so it starts at None (0) and is written on every save, like the other enum fields.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
    ''' <summary>
    ''' A nullable integer read with the same string-or-number rule as NUMEMPLOYEES. An absent value
    ''' stays Nothing and boxes to Nothing on save.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_CLASSOF As Nullable(Of Int32)
    Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As Nullable(Of System.Guid)
    ''' <summary>
    ''' A plain Decimal, not nullable. An unset GPA is 0, and a boxed Decimal is never Nothing, so 0
    ''' is always written on save; "no GPA" cannot be expressed through this property.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_GPA As Decimal
    ''' <summary>
    ''' Both history dates use the fuzzy-date path: parsed from a storage string or cast from a
    ''' FuzzyDate on load, and converted with ToStorageString on save.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_STARTDATE As FuzzyDate
    Public Property EDUCATIONALHISTORY_ENDDATE As FuzzyDate
    Public Property EDUCATIONALHISTORY_KNOWNNAME As String
    Public Property EDUCATIONALHISTORY_FRATERNITY As String
    ''' <summary>
    ''' SPOUSEID and the SPOUSE_ properties below describe a second person on the same row. They are
    ''' separate keys, and nothing in this class checks that they agree with one another.
    ''' </summary>
    Public Property SPOUSEID As Nullable(Of System.Guid)
    Public Property SPOUSE_RELATIONSHIPTYPECODEID As Nullable(Of System.Guid)
    Public Property SPOUSE_RECIPROCALTYPECODEID As Nullable(Of System.Guid)
    Public Property SPOUSE_KEYNAME As String
    Public Property SPOUSE_FIRSTNAME As String
    Public Property SPOUSE_MIDDLENAME As String
    Public Property SPOUSE_MAIDENNAME As String
    Public Property SPOUSE_NICKNAME As String
    Public Property SPOUSE_TITLECODEID As Nullable(Of System.Guid)
    Public Property SPOUSE_SUFFIXCODEID As Nullable(Of System.Guid)
    ''' <summary>
    ''' Its own enum type, loaded through the same Byte cast as GENDERCODE and written on every
    ''' save.
    ''' </summary>
    Public Property SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES
    Public Property SPOUSE_BIRTHDATE As FuzzyDate
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As Nullable(Of System.Guid)
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As String
    ''' <summary>
    ''' Three nullable Boolean flags read through a plain Boolean. A loaded flag is True or False,
    ''' and a missing one stays Nothing.
    ''' </summary>
    Public Property SPOUSE_COPY_ADDRESS As Nullable(Of Boolean)
    Public Property SPOUSE_COPY_PHONENUMBER As Nullable(Of Boolean)
    Public Property SPOUSE_COPY_EMAILADDRESS As Nullable(Of Boolean)
    ''' <summary>
    ''' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ properties repeat the organization, phone, email
    ''' and address fields for a related business, each under its own prefixed key.
    ''' </summary>
    Public Property PRIMARYBUSINESSID As Nullable(Of System.Guid)
    Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As Nullable(Of System.Guid)
    Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As Nullable(Of System.Guid)
    Public Property PRIMARYBUSINESS_KEYNAME As String
    Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As Nullable(Of System.Guid)
    Public Property PRIMARYBUSINESS_PHONE_NUMBER As String
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As Nullable(Of System.Guid)
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As String
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As Nullable(Of System.Guid)
    Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As Nullable(Of System.Guid)
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As String
    Public Property PRIMARYBUSINESS_ADDRESS_CITY As String
    Public Property PRIMARYBUSINESS_ADDRESS_STATEID As Nullable(Of System.Guid)
    Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As String
    Public Property PRIMARYBUSINESS_ADDRESS_CART As String
    Public Property PRIMARYBUSINESS_ADDRESS_DPC As String
    Public Property PRIMARYBUSINESS_ADDRESS_LOT As String
    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As Nullable(Of Boolean)
    Public Property PRIMARYBUSINESS_INDUSTRYCODEID As Nullable(Of System.Guid)
    Public Property PRIMARYBUSINESS_NUMEMPLOYEES As Nullable(Of Int32)
    Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As Nullable(Of Int32)
    Public Property PRIMARYBUSINESS_WEBADDRESS As String
    Public Property PRIMARYBUSINESS_PARENTCORPID As Nullable(Of System.Guid)
    ''' <summary>
    ''' Each collection item carries its own ID, so edited rows can be matched to existing child
    ''' records.
    ''' </summary>
    Public CONSTITUENCY As CONSTITUENCY_DATAITEM()
    ''' <summary>
    ''' Array fields like PHONES. Each is Nothing until it is loaded or assigned, and SetValues
    ''' replaces it as a whole.
    ''' </summary>
    Public INTEREST As INTEREST_DATAITEM()
    Public EDUCATIONALMAJOR As EDUCATIONALMAJOR_DATAITEM()
    Public EDUCATIONALMINOR As EDUCATIONALMINOR_DATAITEM()
    ''' <summary>
    ''' A nullable Guid loaded through the plain-Guid lookup and saved like the other code IDs.
    ''' </summary>
    Public Property CONSTIT_SECURITY_ATTRIBUTEID As Nullable(Of System.Guid)
#End Region

    ' ********************************************************************************************************
    ' BEGIN: Generated form data logic
    ' ********************************************************************************************************

    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
            ' Ties this data object to its form definition through the form class's SpecId. Every
            ' instance returns the same value, whatever record it holds.
            Return ConstituentBatchRowEditForm2.SpecId
        End Get
    End Property

    ''' <summary>
    ''' The public entry point for saving; all the work is in BuildDataFormItemForSave.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        ' Each call builds a fresh item from the current properties, so a caller can change
        ' properties between calls and get an item that reflects the change.
        Return BuildDataFormItemForSave()
    End Function
#Region "Enums"

    ''' <summary>
    ''' The numeric values are what is stored and sent. SetValues casts a raw Byte into these enums,
    ''' so renumbering a member would change the meaning of already-stored rows.
    ''' </summary>
    Public Enum ISORGANIZATIONVALUES
        ''' <summary>
        ''' Individual is 0, the default of any enum, so an ISORGANIZATION that was never loaded
        ''' reads and saves as Individual.
        ''' </summary>
        Individual = 0
        Organization = 1
    End Enum

    ''' <summary>
    ''' Read as a Byte and cast without a range check, so a stored value outside 0–2 loads as an
    ''' unnamed enum value rather than failing.
    ''' </summary>
    Public Enum GENDERCODEVALUES
        ''' <summary>
        ''' The Byte cast maps a stored 1 to Male and a stored 2 to Female; a stored 4 loads as an
        ''' unnamed value 4.
        ''' </summary>
        Unknown = 0
        Male = 1
        Female = 2
    End Enum

    ''' <summary>
    ''' Same rule as the other enums: the numbers are the stored codes, and only 0–3 have names.
    ''' </summary>
    Public Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
        ''' <summary>
        ''' A loaded Byte 3 becomes Graduated. The underscore in Currently_Attending is only part of
        ''' the member name; the stored code is 1.
        ''' </summary>
        None = 0
        Currently_Attending = 1
        Incomplete = 2
        Graduated = 3
    End Enum

    ''' <summary>
    ''' Kept separate from GENDERCODEVALUES even though the members match, so the spouse field can
    ''' change on its own.
    ''' </summary>
    Public Enum SPOUSE_GENDERCODEVALUES
        ''' <summary>
        ''' Same numbering as GENDERCODEVALUES, so a stored code 2 means Female in either enum.
        ''' </summary>
        Unknown = 0
        Male = 1
        Female = 2
    End Enum

#End Region
    ''' <summary>
    ''' The record ID comes from the request even when the reply or its item is Nothing. In that
    ''' case every field keeps its default, and the object still points at the requested record.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
        ' request is read before any check, so a Nothing request throws NullReferenceException
        ' here. Only reply may be Nothing.
        MyBase.New(request.RecordID)
        ' AndAlso short-circuits, so reply.DataFormItem is read only when reply itself exists.
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            ' Take the loaded values from the data form item on the reply 
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' A Nothing item leaves all fields at their defaults instead of throwing.
    ''' </summary>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' The guard is needed because SetValues reads from dfi without a Nothing check of its own.
        If dfi IsNot Nothing Then
            SetValues(dfi)
        End If
    End Sub

    ''' <summary>
    ''' Parsing of the XML is left to the base class's string overload, not to SetValues in this
    ''' file.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        ' Overload resolution picks the base class's String version, not the DataFormItem override
        ' further down, because the argument is a String.
        MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' No record ID is passed, so a save from this instance cannot refer to an existing row.
    ''' </summary>
    Public Sub New()
        ' Use this constructor to initialize default form data (new records)
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Each field is assigned only when the item contains it, so a field missing from dfi leaves
    ''' the current property value untouched. Calling this on a populated object merges rather than
    ''' resets; for a clean load, use a new instance.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' value and dfv are the scratch pair for the typed fields. TryGetValue fills dfv, its
        ' Value is copied into value, and both are reset before each such field.
        Dim value As Object = Nothing
        Dim dfv As DataFormFieldValue = Nothing
        ' strValue is set back to Nothing before every string lookup, so a string from the
        ' previous field is never the starting value of the next one.
        Dim strValue As String = Nothing
        ' Enum codes are read as a Byte, enough for codes 0–255. Every enum here uses at most 0–3.
        Dim intValue As Byte = 0
        ' Example: a stored code 1 sets ISORGANIZATION to Organization. If the key is absent, the
        ' current value is kept, which is Individual on a fresh object.
        If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", intValue) Then
            Me.ISORGANIZATION = CType(intValue, ISORGANIZATIONVALUES)
        End If
        strValue = Nothing
        ' When the key is present it overwrites KEYNAME, and when it is absent KEYNAME is left as
        ' it was. The same guard is repeated for every string field below.
        If dfi.TryGetValueForPropertyAssignment("KEYNAME", strValue) Then
            Me.KEYNAME = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", strValue) Then
            Me.FIRSTNAME = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", strValue) Then
            Me.MIDDLENAME = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", strValue) Then
            Me.MAIDENNAME = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("NICKNAME", strValue) Then
            Me.NICKNAME = strValue
        End If
        ' Declared here and reset to Guid.Empty before each later Guid lookup, just as strValue is
        ' reset for strings.
        Dim guidValue As Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("TITLECODEID", guidValue) Then
            Me.TITLECODEID = guidValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guidValue) Then
            Me.SUFFIXCODEID = guidValue
        End If
        value = Nothing
        dfv = Nothing
        ' Dates may arrive either as their storage string or as a typed FuzzyDate. The string is
        ' parsed; anything else is cast, and a value of another type throws InvalidCastException.
        If dfi.TryGetValue("BIRTHDATE", dfv) Then
            ' TryGetValue can report success with dfv still Nothing; this check keeps dfv.Value
            ' from throwing in that case.
            If dfv IsNot Nothing Then
                value = dfv.Value
                ' Both Nothing and DBNull mean "no value". The property is left as it was rather
                ' than cleared.
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    If TypeOf value Is String Then
                        Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(value))
                    Else
                        Me.BIRTHDATE = CType(value, FuzzyDate)
                    End If
                End If
            End If
        End If
        intValue = 0
        ' intValue is reset to 0 before the Byte lookup. Example: a stored 2 makes GENDERCODE
        ' Female.
        If dfi.TryGetValueForPropertyAssignment("GENDERCODE", intValue) Then
            Me.GENDERCODE = CType(intValue, GENDERCODEVALUES)
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", strValue) Then
            Me.WEBADDRESS = strValue
        End If
        guidValue = Guid.Empty
        ' The industry and parent corporation IDs use the plain-Guid lookup like TITLECODEID.
        If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", guidValue) Then
            Me.INDUSTRYCODEID = guidValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", guidValue) Then
            Me.PARENTCORPID = guidValue
        End If
        value = Nothing
        dfv = Nothing
        ' Integers may arrive as text and are parsed. Otherwise the boxed value is converted
        ' directly to a nullable Int32.
        If dfi.TryGetValue("NUMEMPLOYEES", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    If TypeOf value Is String Then
                        ' Text such as "250" is parsed by DataListStringValueToInt, and
                        ' NUMEMPLOYEES becomes 250.
                        Me.NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CStr(value))
                    Else
                        ' A boxed non-string value is converted to Nullable(Of Int32) at run time.
                        ' A value that cannot be converted throws here.
                        Me.NUMEMPLOYEES = CType(value, Nullable(Of Int32))
                    End If
                End If
            End If
        End If
        value = Nothing
        dfv = Nothing
        ' Same handling as NUMEMPLOYEES, under its own key.
        If dfi.TryGetValue("NUMSUBSIDIARIES", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    If TypeOf value Is String Then
                        Me.NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CStr(value))
                    Else
                        Me.NUMSUBSIDIARIES = CType(value, Nullable(Of Int32))
                    End If
                End If
            End If
        End If
        guidValue = Guid.Empty
        ' The address block starts here. Each part is read on its own, so a missing ADDRESS_CITY
        ' does not stop ADDRESS_POSTCODE from loading.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", guidValue) Then
            Me.ADDRESS_ADDRESSTYPECODEID = guidValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", guidValue) Then
            Me.ADDRESS_COUNTRYID = guidValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", strValue) Then
            Me.ADDRESS_ADDRESSBLOCK = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", strValue) Then
            Me.ADDRESS_CITY = strValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", guidValue) Then
            Me.ADDRESS_STATEID = guidValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", strValue) Then
            Me.ADDRESS_POSTCODE = strValue
        End If
        ' The form's Boolean fields are nullable here, but the value is read into a plain Boolean.
        ' So a loaded field is always True or False, and only an absent field stays Nothing.
        Dim boolValue As Boolean = False
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", boolValue) Then
            Me.ADDRESS_DONOTMAIL = boolValue
        End If
        value = Nothing
        dfv = Nothing
        ' Collection fields hold a nested list of DataFormItems, one per row, not a scalar.
        If dfi.TryGetValue("PHONES", dfv) Then
            If dfv IsNot Nothing Then

                ' For a collection field, Value is an object that holds the rows, not a scalar.
                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    ' Items is resolved on the object at run time. A field value without an Items
                    ' member throws MissingMemberException here.
                    value = value.Items
                    ' If Items is Nothing, PHONES is not touched and keeps whatever it held before
                    ' this call.
                    If value IsNot Nothing Then
                        Dim listitms As New List(Of PHONES_DATAITEM)
                        ' Every element must be a DataFormItem, or the loop throws
                        ' InvalidCastException. Rows are built in the order they arrive, and that
                        ' order is kept in the array.
                        For Each dfi_item As DataFormItem In CType(value, IEnumerable)
                            Dim item As New PHONES_DATAITEM
                            ' Each row gets a fresh PHONES_DATAITEM, so a field missing from one
                            ' row starts from its default instead of taking the previous row's
                            ' value.
                            item.SetValues(dfi_item)
                            listitms.Add(item)
                        Next
                        ' The previous array is replaced, not extended. Loading two rows over an
                        ' object that held three leaves exactly two.
                        value = listitms.ToArray()
                        ' value now holds a PHONES_DATAITEM array, so the assignment from Object
                        ' to the typed field succeeds at run time.
                        Me.PHONES = value
                    End If
                End If
            End If
        End If
        guidValue = Guid.Empty
        ' The individual's email type and address are separate keys, loaded independently of each
        ' other.
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
            Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", strValue) Then
            Me.EMAILADDRESS_EMAILADDRESS = strValue
        End If
        strValue = Nothing
        ' A free-text identifier, copied in unchanged when present.
        If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", strValue) Then
            Me.CUSTOMIDENTIFIER = strValue
        End If
        value = Nothing
        dfv = Nothing
        ' Row-level SEQUENCE, using the same string-or-number rule as NUMEMPLOYEES.
        If dfi.TryGetValue("SEQUENCE", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    If TypeOf value Is String Then
                        Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CStr(value))
                    Else
                        Me.SEQUENCE = CType(value, Nullable(Of Int32))
                    End If
                End If
            End If
        End If
        strValue = Nothing
        ' CART, DPC and LOT are address strings read like ADDRESS_CITY.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", strValue) Then
            Me.ADDRESS_CART = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", strValue) Then
            Me.ADDRESS_DPC = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", strValue) Then
            Me.ADDRESS_LOT = strValue
        End If
        value = Nothing
        dfv = Nothing
        ' Month-day values follow the same string-or-typed rule as the fuzzy dates, using the
        ' MonthDay parser.
        If dfi.TryGetValue("ADDRESS_STARTDATE", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    If TypeOf value Is String Then
                        ' DirectCast is enough here because the TypeOf test has already confirmed
                        ' that the value is a String.
                        Me.ADDRESS_STARTDATE = DataListUtility.DataListStringValueToMonthDay(DirectCast(value, String))
                    Else
                        Me.ADDRESS_STARTDATE = CType(value, MonthDay)
                    End If
                End If
            End If
        End If
        value = Nothing
        dfv = Nothing
        ' Same MonthDay path as ADDRESS_STARTDATE, under its own key.
        If dfi.TryGetValue("ADDRESS_ENDDATE", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    If TypeOf value Is String Then
                        Me.ADDRESS_ENDDATE = DataListUtility.DataListStringValueToMonthDay(DirectCast(value, String))
                    Else
                        Me.ADDRESS_ENDDATE = CType(value, MonthDay)
                    End If
                End If
            End If
        End If
        guidValue = Guid.Empty
        ' The four name-format IDs are separate plain-Guid lookups; none depends on another being
        ' present.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", guidValue) Then
            Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = guidValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", guidValue) Then
            Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = guidValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", guidValue) Then
            Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = guidValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", guidValue) Then
            Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = guidValue
        End If
        boolValue = False
        ' Read through boolValue, which is reset to False first. When the key is present,
        ' ISDECEASED becomes True or False.
        If dfi.TryGetValueForPropertyAssignment("ISDECEASED", boolValue) Then
            Me.ISDECEASED = boolValue
        End If
        value = Nothing
        dfv = Nothing
        ' Same fuzzy-date path as BIRTHDATE.
        If dfi.TryGetValue("DECEASEDDATE", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    If TypeOf value Is String Then
                        Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(value))
                    Else
                        Me.DECEASEDDATE = CType(value, FuzzyDate)
                    End If
                End If
            End If
        End If
        guidValue = Guid.Empty
        ' The education history fields start here and are read one key at a time, like the rest.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", guidValue) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = guidValue
        End If
        boolValue = False
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", boolValue) Then
            Me.EDUCATIONALHISTORY_ISPRIMARYRECORD = boolValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID", guidValue) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID = guidValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID", guidValue) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID = guidValue
        End If
        intValue = 0
        ' Byte cast, as for the other enums. Example: a stored 1 becomes Currently_Attending.
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", intValue) Then
            Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = CType(intValue, EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
        End If
        value = Nothing
        dfv = Nothing
        ' Same integer handling as NUMEMPLOYEES: the text "2010" parses to 2010, and a boxed
        ' number is converted.
        If dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    If TypeOf value Is String Then
                        Me.EDUCATIONALHISTORY_CLASSOF = DataListUtility.DataListStringValueToInt(CStr(value))
                    Else
                        Me.EDUCATIONALHISTORY_CLASSOF = CType(value, Nullable(Of Int32))
                    End If
                End If
            End If
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", guidValue) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = guidValue
        End If
        value = Nothing
        dfv = Nothing
        ' A GPA that arrives as text goes through the decimal parser. Any other type goes through
        ' CDec.
        If dfi.TryGetValue("EDUCATIONALHISTORY_GPA", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    If TypeOf value Is String Then
                        ' Text goes through DataListStringValueToDec, and the result is assigned
                        ' to a non-nullable Decimal.
                        Me.EDUCATIONALHISTORY_GPA = DataListUtility.DataListStringValueToDec(CStr(value))
                    Else
                        ' CDec accepts any numeric type, such as Double or Integer, and throws for
                        ' values that cannot be converted to Decimal.
                        Me.EDUCATIONALHISTORY_GPA = CDec(value)
                    End If
                End If
            End If
        End If
        value = Nothing
        dfv = Nothing
        ' The history's start and end dates both go through the fuzzy-date path.
        If dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    If TypeOf value Is String Then
                        Me.EDUCATIONALHISTORY_STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(value))
                    Else
                        Me.EDUCATIONALHISTORY_STARTDATE = CType(value, FuzzyDate)
                    End If
                End If
            End If
        End If
        value = Nothing
        dfv = Nothing
        If dfi.TryGetValue("EDUCATIONALHISTORY_ENDDATE", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    If TypeOf value Is String Then
                        Me.EDUCATIONALHISTORY_ENDDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(value))
                    Else
                        Me.EDUCATIONALHISTORY_ENDDATE = CType(value, FuzzyDate)
                    End If
                End If
            End If
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_KNOWNNAME", strValue) Then
            Me.EDUCATIONALHISTORY_KNOWNNAME = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_FRATERNITY", strValue) Then
            Me.EDUCATIONALHISTORY_FRATERNITY = strValue
        End If
        guidValue = Guid.Empty
        ' The spouse fields start here. SPOUSEID is a plain-Guid lookup like the other IDs.
        If dfi.TryGetValueForPropertyAssignment("SPOUSEID", guidValue) Then
            Me.SPOUSEID = guidValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", guidValue) Then
            Me.SPOUSE_RELATIONSHIPTYPECODEID = guidValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", guidValue) Then
            Me.SPOUSE_RECIPROCALTYPECODEID = guidValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", strValue) Then
            Me.SPOUSE_KEYNAME = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", strValue) Then
            Me.SPOUSE_FIRSTNAME = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", strValue) Then
            Me.SPOUSE_MIDDLENAME = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", strValue) Then
            Me.SPOUSE_MAIDENNAME = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", strValue) Then
            Me.SPOUSE_NICKNAME = strValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", guidValue) Then
            Me.SPOUSE_TITLECODEID = guidValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", guidValue) Then
            Me.SPOUSE_SUFFIXCODEID = guidValue
        End If
        intValue = 0
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", intValue) Then
            ' Byte cast into the spouse's own enum. Example: a stored 1 becomes
            ' SPOUSE_GENDERCODEVALUES.Male.
            Me.SPOUSE_GENDERCODE = CType(intValue, SPOUSE_GENDERCODEVALUES)
        End If
        value = Nothing
        dfv = Nothing
        ' Fuzzy-date path, as for BIRTHDATE.
        If dfi.TryGetValue("SPOUSE_BIRTHDATE", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    If TypeOf value Is String Then
                        Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(value))
                    Else
                        Me.SPOUSE_BIRTHDATE = CType(value, FuzzyDate)
                    End If
                End If
            End If
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
            Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", strValue) Then
            Me.SPOUSE_EMAILADDRESS_EMAILADDRESS = strValue
        End If
        boolValue = False
        ' The three copy flags are read one after another, each with boolValue reset to False
        ' before its lookup.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", boolValue) Then
            Me.SPOUSE_COPY_ADDRESS = boolValue
        End If
        boolValue = False
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", boolValue) Then
            Me.SPOUSE_COPY_PHONENUMBER = boolValue
        End If
        boolValue = False
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", boolValue) Then
            Me.SPOUSE_COPY_EMAILADDRESS = boolValue
        End If
        guidValue = Guid.Empty
        ' The primary business block starts here and mirrors the individual's organization and
        ' address fields under PRIMARYBUSINESS_ keys.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", guidValue) Then
            Me.PRIMARYBUSINESSID = guidValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", guidValue) Then
            Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = guidValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", guidValue) Then
            Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID = guidValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", strValue) Then
            Me.PRIMARYBUSINESS_KEYNAME = strValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", guidValue) Then
            Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = guidValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", strValue) Then
            Me.PRIMARYBUSINESS_PHONE_NUMBER = strValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
            Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", strValue) Then
            Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = strValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", guidValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = guidValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", guidValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID = guidValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", strValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", strValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_CITY = strValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", guidValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_STATEID = guidValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", strValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_POSTCODE = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", strValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_CART = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", strValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_DPC = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", strValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_LOT = strValue
        End If
        boolValue = False
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", boolValue) Then
            Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = boolValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", guidValue) Then
            Me.PRIMARYBUSINESS_INDUSTRYCODEID = guidValue
        End If
        value = Nothing
        dfv = Nothing
        ' Same integer handling as NUMEMPLOYEES.
        If dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    If TypeOf value Is String Then
                        Me.PRIMARYBUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CStr(value))
                    Else
                        Me.PRIMARYBUSINESS_NUMEMPLOYEES = CType(value, Nullable(Of Int32))
                    End If
                End If
            End If
        End If
        value = Nothing
        dfv = Nothing
        If dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    If TypeOf value Is String Then
                        Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CStr(value))
                    Else
                        Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(value, Nullable(Of Int32))
                    End If
                End If
            End If
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", strValue) Then
            Me.PRIMARYBUSINESS_WEBADDRESS = strValue
        End If
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", guidValue) Then
            Me.PRIMARYBUSINESS_PARENTCORPID = guidValue
        End If
        value = Nothing
        dfv = Nothing
        ' Constituencies, interests, majors and minors load exactly like PHONES: one child object
        ' per nested item, and the array is replaced as a whole.
        If dfi.TryGetValue("CONSTITUENCY", dfv) Then
            If dfv IsNot Nothing Then

                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    ' Same late-bound Items lookup as for PHONES. An object without Items throws
                    ' MissingMemberException.
                    value = value.Items
                    If value IsNot Nothing Then
                        Dim listitms As New List(Of CONSTITUENCY_DATAITEM)
                        ' Each element must be a DataFormItem, or the loop throws
                        ' InvalidCastException. Rows keep their incoming order.
                        For Each dfi_item As DataFormItem In CType(value, IEnumerable)
                            Dim item As New CONSTITUENCY_DATAITEM
                            item.SetValues(dfi_item)
                            listitms.Add(item)
                        Next
                        value = listitms.ToArray()
                        Me.CONSTITUENCY = value
                    End If
                End If
            End If
        End If
        value = Nothing
        dfv = Nothing
        ' Interest rows use the same nested-item load as CONSTITUENCY.
        If dfi.TryGetValue("INTEREST", dfv) Then
            If dfv IsNot Nothing Then

                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    value = value.Items
                    If value IsNot Nothing Then
                        Dim listitms As New List(Of INTEREST_DATAITEM)
                        For Each dfi_item As DataFormItem In CType(value, IEnumerable)
                            Dim item As New INTEREST_DATAITEM
                            item.SetValues(dfi_item)
                            listitms.Add(item)
                        Next
                        value = listitms.ToArray()
                        Me.INTEREST = value
                    End If
                End If
            End If
        End If
        value = Nothing
        dfv = Nothing
        ' Each nested item becomes an EDUCATIONALMAJOR_DATAITEM, and the resulting array replaces
        ' EDUCATIONALMAJOR.
        If dfi.TryGetValue("EDUCATIONALMAJOR", dfv) Then
            If dfv IsNot Nothing Then

                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    value = value.Items
                    If value IsNot Nothing Then
                        Dim listitms As New List(Of EDUCATIONALMAJOR_DATAITEM)
                        For Each dfi_item As DataFormItem In CType(value, IEnumerable)
                            Dim item As New EDUCATIONALMAJOR_DATAITEM
                            item.SetValues(dfi_item)
                            listitms.Add(item)
                        Next
                        value = listitms.ToArray()
                        Me.EDUCATIONALMAJOR = value
                    End If
                End If
            End If
        End If
        value = Nothing
        dfv = Nothing
        ' Each nested item becomes an EDUCATIONALMINOR_DATAITEM, and the resulting array replaces
        ' EDUCATIONALMINOR.
        If dfi.TryGetValue("EDUCATIONALMINOR", dfv) Then
            If dfv IsNot Nothing Then

                value = dfv.Value
                If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                    value = value.Items
                    If value IsNot Nothing Then
                        Dim listitms As New List(Of EDUCATIONALMINOR_DATAITEM)
                        For Each dfi_item As DataFormItem In CType(value, IEnumerable)
                            Dim item As New EDUCATIONALMINOR_DATAITEM
                            item.SetValues(dfi_item)
                            listitms.Add(item)
                        Next
                        value = listitms.ToArray()
                        Me.EDUCATIONALMINOR = value
                    End If
                End If
            End If
        End If
        guidValue = Guid.Empty
        ' Read last, but order does not matter here. Each field is looked up independently by
        ' name.
        If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", guidValue) Then
            Me.CONSTIT_SECURITY_ATTRIBUTEID = guidValue
        End If
    End Sub

    ''' <summary>
    ''' Builds a new item on each call and never changes this object. Two calls give equal but
    ''' separate items.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
        ' value is reused as a scratch Object for every field below; each field overwrites it
        ' before the call that uses it.
        Dim dfi As DataFormItem = New DataFormItem()
        Dim value As Object = Nothing
        ' Enum and Decimal properties are never Nothing, so their fields are always written, even
        ' on an instance that was never loaded.
        value = Me.ISORGANIZATION
        dfi.SetValueIfNotNull("ISORGANIZATION", value)
        value = Me.KEYNAME
        ' A string is passed through as it is, and the item receives whatever reference the
        ' property holds.
        dfi.SetValueIfNotNull("KEYNAME", value)
        value = Me.FIRSTNAME
        dfi.SetValueIfNotNull("FIRSTNAME", value)
        value = Me.MIDDLENAME
        dfi.SetValueIfNotNull("MIDDLENAME", value)
        value = Me.MAIDENNAME
        dfi.SetValueIfNotNull("MAIDENNAME", value)
        value = Me.NICKNAME
        dfi.SetValueIfNotNull("NICKNAME", value)
        ' Boxing a Nullable(Of Guid) that has no value gives Nothing, so an unset code ID reaches
        ' SetValueIfNotNull as Nothing rather than as a Guid.
        value = Me.TITLECODEID
        dfi.SetValueIfNotNull("TITLECODEID", value)
        value = Me.SUFFIXCODEID
        dfi.SetValueIfNotNull("SUFFIXCODEID", value)
        ' Fuzzy dates are written as their storage string, the same form the load path parses
        ' back. So a load after a save round-trips through DataListStringValueToFuzzyDate.
        value = Me.BIRTHDATE.ToStorageString()
        dfi.SetValueIfNotNull("BIRTHDATE", value)
        ' The enum boxes to a real value, Unknown (0) by default, so this key is written on every
        ' save.
        value = Me.GENDERCODE
        dfi.SetValueIfNotNull("GENDERCODE", value)
        value = Me.WEBADDRESS
        dfi.SetValueIfNotNull("WEBADDRESS", value)
        value = Me.INDUSTRYCODEID
        dfi.SetValueIfNotNull("INDUSTRYCODEID", value)
        value = Me.PARENTCORPID
        dfi.SetValueIfNotNull("PARENTCORPID", value)
        ' An empty Nullable(Of Int32) boxes to Nothing, so an unknown count is not written as 0.
        value = Me.NUMEMPLOYEES
        dfi.SetValueIfNotNull("NUMEMPLOYEES", value)
        value = Me.NUMSUBSIDIARIES
        dfi.SetValueIfNotNull("NUMSUBSIDIARIES", value)
        value = Me.ADDRESS_ADDRESSTYPECODEID
        dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", value)
        value = Me.ADDRESS_COUNTRYID
        dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", value)
        value = Me.ADDRESS_ADDRESSBLOCK
        dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", value)
        value = Me.ADDRESS_CITY
        dfi.SetValueIfNotNull("ADDRESS_CITY", value)
        value = Me.ADDRESS_STATEID
        dfi.SetValueIfNotNull("ADDRESS_STATEID", value)
        value = Me.ADDRESS_POSTCODE
        dfi.SetValueIfNotNull("ADDRESS_POSTCODE", value)
        ' An unset flag boxes to Nothing rather than False, which keeps "not answered" apart from
        ' "No" on save.
        value = Me.ADDRESS_DONOTMAIL
        dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", value)
        ' A Nothing array stays Nothing and reaches SetValueIfNotNull unchanged. An empty array
        ' becomes an empty DataFormItem array, so "not set" and "no rows" stay distinct.
        value = Me.PHONES
        ' PHONES is a typed array field, so this check passes for any assigned array, including an
        ' empty one.
        If (value IsNot Nothing) AndAlso Not (value Is DBNull.Value) Then
            Dim dfil As New List(Of DataFormItem)
            ' Every element must be a PHONES_DATAITEM. A Nothing element throws
            ' NullReferenceException when BuildDataFormItemForSave is called on it.
            For Each item As PHONES_DATAITEM In CType(value, IEnumerable)
                ' Each row is converted by its own BuildDataFormItemForSave, so each row item
                ' carries that row's ID, type, number, primary flag and sequence.
                Dim dfi_item As DataFormItem = item.BuildDataFormItemForSave()
                dfil.Add(dfi_item)
            Next
            ' Example: a PHONES array of 3 rows becomes a DataFormItem array of 3, in the same
            ' order.
            value = dfil.ToArray()
        End If
        ' Called outside the If, so it runs for both the converted array and Nothing.
        dfi.SetValueIfNotNull("PHONES", value)

        ' The remaining scalars follow the same box-and-pass pattern used above.
        value = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
        dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", value)
        value = Me.EMAILADDRESS_EMAILADDRESS
        dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", value)
        value = Me.CUSTOMIDENTIFIER
        dfi.SetValueIfNotNull("CUSTOMIDENTIFIER", value)
        value = Me.SEQUENCE
        dfi.SetValueIfNotNull("SEQUENCE", value)
        value = Me.ADDRESS_CART
        dfi.SetValueIfNotNull("ADDRESS_CART", value)
        value = Me.ADDRESS_DPC
        dfi.SetValueIfNotNull("ADDRESS_DPC", value)
        value = Me.ADDRESS_LOT
        dfi.SetValueIfNotNull("ADDRESS_LOT", value)
        ' Month-day fields use the same storage-string form as the fuzzy dates, matching the
        ' MonthDay parser on load.
        value = Me.ADDRESS_STARTDATE.ToStorageString()
        dfi.SetValueIfNotNull("ADDRESS_STARTDATE", value)
        value = Me.ADDRESS_ENDDATE.ToStorageString()
        dfi.SetValueIfNotNull("ADDRESS_ENDDATE", value)
        value = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", value)
        value = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
        dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", value)
        value = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", value)
        value = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
        dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", value)
        ' Boxes to Nothing if never set, otherwise to True or False.
        value = Me.ISDECEASED
        dfi.SetValueIfNotNull("ISDECEASED", value)
        ' Written as a storage string, like BIRTHDATE.
        value = Me.DECEASEDDATE.ToStorageString()
        dfi.SetValueIfNotNull("DECEASEDDATE", value)
        value = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", value)
        value = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", value)
        value = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID", value)
        value = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID", value)
        ' The enum is written on every save, as None (0) if it was never loaded.
        value = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", value)
        value = Me.EDUCATIONALHISTORY_CLASSOF
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", value)
        value = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", value)
        ' The Decimal always boxes to a value, so this key is present in every saved item.
        value = Me.EDUCATIONALHISTORY_GPA
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_GPA", value)
        value = Me.EDUCATIONALHISTORY_STARTDATE.ToStorageString()
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", value)
        value = Me.EDUCATIONALHISTORY_ENDDATE.ToStorageString()
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ENDDATE", value)
        value = Me.EDUCATIONALHISTORY_KNOWNNAME
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_KNOWNNAME", value)
        value = Me.EDUCATIONALHISTORY_FRATERNITY
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_FRATERNITY", value)
        value = Me.SPOUSEID
        dfi.SetValueIfNotNull("SPOUSEID", value)
        value = Me.SPOUSE_RELATIONSHIPTYPECODEID
        dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", value)
        value = Me.SPOUSE_RECIPROCALTYPECODEID
        dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", value)
        value = Me.SPOUSE_KEYNAME
        dfi.SetValueIfNotNull("SPOUSE_KEYNAME", value)
        value = Me.SPOUSE_FIRSTNAME
        dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", value)
        value = Me.SPOUSE_MIDDLENAME
        dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", value)
        value = Me.SPOUSE_MAIDENNAME
        dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", value)
        value = Me.SPOUSE_NICKNAME
        dfi.SetValueIfNotNull("SPOUSE_NICKNAME", value)
        value = Me.SPOUSE_TITLECODEID
        dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", value)
        value = Me.SPOUSE_SUFFIXCODEID
        dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", value)
        ' An enum, written on every save like GENDERCODE.
        value = Me.SPOUSE_GENDERCODE
        dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", value)
        value = Me.SPOUSE_BIRTHDATE.ToStorageString()
        dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", value)
        value = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
        dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", value)
        value = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS
        dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", value)
        ' The copy flags are boxed nullables, so each is Nothing when unset.
        value = Me.SPOUSE_COPY_ADDRESS
        dfi.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", value)
        value = Me.SPOUSE_COPY_PHONENUMBER
        dfi.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", value)
        value = Me.SPOUSE_COPY_EMAILADDRESS
        dfi.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", value)
        ' The primary business fields are written under the same keys that SetValues reads.
        value = Me.PRIMARYBUSINESSID
        dfi.SetValueIfNotNull("PRIMARYBUSINESSID", value)
        value = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", value)
        value = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", value)
        value = Me.PRIMARYBUSINESS_KEYNAME
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", value)
        value = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", value)
        value = Me.PRIMARYBUSINESS_PHONE_NUMBER
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", value)
        value = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", value)
        value = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", value)
        value = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", value)
        value = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", value)
        value = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", value)
        value = Me.PRIMARYBUSINESS_ADDRESS_CITY
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", value)
        value = Me.PRIMARYBUSINESS_ADDRESS_STATEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", value)
        value = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", value)
        value = Me.PRIMARYBUSINESS_ADDRESS_CART
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", value)
        value = Me.PRIMARYBUSINESS_ADDRESS_DPC
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", value)
        value = Me.PRIMARYBUSINESS_ADDRESS_LOT
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", value)
        value = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", value)
        value = Me.PRIMARYBUSINESS_INDUSTRYCODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", value)
        value = Me.PRIMARYBUSINESS_NUMEMPLOYEES
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", value)
        value = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", value)
        value = Me.PRIMARYBUSINESS_WEBADDRESS
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", value)
        value = Me.PRIMARYBUSINESS_PARENTCORPID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", value)
        ' Same conversion as PHONES: one child item per element, in array order.
        value = Me.CONSTITUENCY
        If (value IsNot Nothing) AndAlso Not (value Is DBNull.Value) Then
            Dim dfil As New List(Of DataFormItem)
            For Each item As CONSTITUENCY_DATAITEM In CType(value, IEnumerable)
                Dim dfi_item As DataFormItem = item.BuildDataFormItemForSave()
                dfil.Add(dfi_item)
            Next
            value = dfil.ToArray()
        End If
        dfi.SetValueIfNotNull("CONSTITUENCY", value)

        ' INTEREST rows are converted like CONSTITUENCY, and a Nothing array passes through as
        ' Nothing.
        value = Me.INTEREST
        If (value IsNot Nothing) AndAlso Not (value Is DBNull.Value) Then
            Dim dfil As New List(Of DataFormItem)
            For Each item As INTEREST_DATAITEM In CType(value, IEnumerable)
                Dim dfi_item As DataFormItem = item.BuildDataFormItemForSave()
                dfil.Add(dfi_item)
            Next
            value = dfil.ToArray()
        End If
        dfi.SetValueIfNotNull("INTEREST", value)

        ' Major rows are converted one item per element, in array order.
        value = Me.EDUCATIONALMAJOR
        If (value IsNot Nothing) AndAlso Not (value Is DBNull.Value) Then
            Dim dfil As New List(Of DataFormItem)
            For Each item As EDUCATIONALMAJOR_DATAITEM In CType(value, IEnumerable)
                Dim dfi_item As DataFormItem = item.BuildDataFormItemForSave()
                dfil.Add(dfi_item)
            Next
            value = dfil.ToArray()
        End If
        dfi.SetValueIfNotNull("EDUCATIONALMAJOR", value)

        ' Minor rows are converted the same way, one item per element.
        value = Me.EDUCATIONALMINOR
        If (value IsNot Nothing) AndAlso Not (value Is DBNull.Value) Then
            Dim dfil As New List(Of DataFormItem)
            For Each item As EDUCATIONALMINOR_DATAITEM In CType(value, IEnumerable)
                Dim dfi_item As DataFormItem = item.BuildDataFormItemForSave()
                dfil.Add(dfi_item)
            Next
            value = dfil.ToArray()
        End If
        dfi.SetValueIfNotNull("EDUCATIONALMINOR", value)

        ' Written last, but position has no effect, because each key is set on its own.
        value = Me.CONSTIT_SECURITY_ATTRIBUTEID
        dfi.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", value)
        ' Properties that are Nothing are passed to SetValueIfNotNull like the rest. Only what
        ' this object holds goes into the item, and no defaults are added.
        Return dfi
    End Function

    ''' <summary>
    ''' The base class's entry point for loading from an item. It goes through SetValues, so it also
    ''' merges rather than resets.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' Loads into this existing object, so fields that are absent from dataFormItem keep their
        ' current values.
        SetValues(dataFormItem)
    End Sub

#Region "Child Class Definitions"
    ''' <summary>
    ''' One phone row. ID is Nothing for a row that has not been stored yet. ISPRIMARY and SEQUENCE
    ''' come from the stored row as they are; nothing here checks that only one row is primary.
    ''' </summary>
    Public NotInheritable Class PHONES_DATAITEM
        ''' <summary>
        ''' Loaded through the plain-Guid lookup and saved as a boxed nullable, so an unset ID goes
        ''' out as Nothing.
        ''' </summary>
        Public Property ID As Nullable(Of System.Guid)
        Public Property PHONETYPECODEID As Nullable(Of System.Guid)
        Public Property NUMBER As String
        ''' <summary>
        ''' Nullable, but read through a plain Boolean, so a loaded row holds True or False.
        ''' </summary>
        Public Property ISPRIMARY As Nullable(Of Boolean)
        ''' <summary>
        ''' This row's own position value, separate from the parent's SEQUENCE property.
        ''' </summary>
        Public Property SEQUENCE As Nullable(Of Int32)

        ''' <summary>
        ''' Follows the parent's rules: only fields present in dfi are assigned, and SEQUENCE may
        ''' arrive as text.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' The same scratch locals as the parent's SetValues, each reset before the lookup that
            ' uses it.
            Dim value As Object = Nothing
            Dim dfv As DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            Dim guidValue As Guid = Guid.Empty
            ' A present ID overwrites the property. Because each row object is new during a parent
            ' load, an absent ID leaves it Nothing.
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue) Then
                Me.PHONETYPECODEID = guidValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NUMBER", strValue) Then
                Me.NUMBER = strValue
            End If
            Dim boolValue As Boolean = False
            ' boolValue starts at False and is filled only when the ISPRIMARY key is present.
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) Then
                Me.ISPRIMARY = boolValue
            End If
            value = Nothing
            dfv = Nothing
            ' SEQUENCE may arrive as text, which is parsed, or as a boxed number, which is
            ' converted, like the parent's integer fields.
            If dfi.TryGetValue("SEQUENCE", dfv) Then
                If dfv IsNot Nothing Then
                    value = dfv.Value
                    If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CStr(value))
                        Else
                            Me.SEQUENCE = CType(value, Nullable(Of Int32))
                        End If
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Writes exactly the five fields read by SetValues, under the same keys.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem
            ' A new item for each call; only these five keys are set on it.
            Dim dfi As DataFormItem = New DataFormItem()
            Dim value As Object = Nothing
            value = Me.ID
            dfi.SetValueIfNotNull("ID", value)
            value = Me.PHONETYPECODEID
            dfi.SetValueIfNotNull("PHONETYPECODEID", value)
            value = Me.NUMBER
            dfi.SetValueIfNotNull("NUMBER", value)
            value = Me.ISPRIMARY
            dfi.SetValueIfNotNull("ISPRIMARY", value)
            value = Me.SEQUENCE
            dfi.SetValueIfNotNull("SEQUENCE", value)

            Return dfi
        End Function
    End Class

    ''' <summary>
    ''' One constituency row. The dates are plain nullable DateTime values, not fuzzy dates, so they
    ''' are read and written without any string conversion.
    ''' </summary>
    Public NotInheritable Class CONSTITUENCY_DATAITEM
        ''' <summary>
        ''' Loaded through the plain-Guid lookup; an unset value is saved as Nothing.
        ''' </summary>
        Public Property ID As Nullable(Of System.Guid)
        Public Property CONSTITUENCYCODEID As Nullable(Of System.Guid)
        ''' <summary>
        ''' Nullable DateTime values, boxed on save so that an unset date goes out as Nothing.
        ''' </summary>
        Public Property DATEFROM As Nullable(Of System.DateTime)
        Public Property DATETO As Nullable(Of System.DateTime)

        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim value As Object = Nothing
            Dim dfv As DataFormFieldValue = Nothing
            Dim guidValue As Guid = Guid.Empty
            ' Each key is looked up on its own, so a row with only ID and CONSTITUENCYCODEID still
            ' loads those two.
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", guidValue) Then
                Me.CONSTITUENCYCODEID = guidValue
            End If
            ' The lookup fills the nullable DateTime directly. Nothing is used as the starting
            ' value, so a missing DATEFROM leaves the property untouched.
            Dim dtValue As DateTime? = Nothing
            If dfi.TryGetValueForPropertyAssignment("DATEFROM", dtValue) Then
                Me.DATEFROM = dtValue
            End If
            If dfi.TryGetValueForPropertyAssignment("DATETO", dtValue) Then
                Me.DATETO = dtValue
            End If
        End Sub

        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem()
            Dim value As Object = Nothing
            ' Four keys are written, matching the four properties of this class.
            value = Me.ID
            dfi.SetValueIfNotNull("ID", value)
            value = Me.CONSTITUENCYCODEID
            dfi.SetValueIfNotNull("CONSTITUENCYCODEID", value)
            ' A DateTime? with no value boxes to Nothing, so an open-ended date is passed as
            ' Nothing.
            value = Me.DATEFROM
            dfi.SetValueIfNotNull("DATEFROM", value)
            value = Me.DATETO
            dfi.SetValueIfNotNull("DATETO", value)

            Return dfi
        End Function
    End Class

    ''' <summary>
    ''' One interest row: a code ID and a free-text note.
    ''' </summary>
    Public NotInheritable Class INTEREST_DATAITEM
        ''' <summary>
        ''' Loaded through the plain-Guid lookup; an unset value is saved as Nothing.
        ''' </summary>
        Public Property ID As Nullable(Of System.Guid)
        Public Property CONSTITUENTINTERESTCODEID As Nullable(Of System.Guid)
        Public Property NOTE As String

        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim value As Object = Nothing
            Dim dfv As DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            Dim guidValue As Guid = Guid.Empty
            ' ID, code and note are read independently; any one of them may be missing from a row.
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", guidValue) Then
                Me.CONSTITUENTINTERESTCODEID = guidValue
            End If
            strValue = Nothing
            ' The note is copied in unchanged when present.
            If dfi.TryGetValueForPropertyAssignment("NOTE", strValue) Then
                Me.NOTE = strValue
            End If
            Dim dtValue As DateTime? = Nothing
        End Sub

        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem()
            Dim value As Object = Nothing
            ' Three keys are written, the same three that SetValues reads.
            value = Me.ID
            dfi.SetValueIfNotNull("ID", value)
            value = Me.CONSTITUENTINTERESTCODEID
            dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", value)
            value = Me.NOTE
            dfi.SetValueIfNotNull("NOTE", value)

            Return dfi
        End Function
    End Class

    ''' <summary>
    ''' One major row. The code and the comment are read and written under the keys
    ''' EDUCATIONALMAJORCODEID and COMMENT.
    ''' </summary>
    Public NotInheritable Class EDUCATIONALMAJOR_DATAITEM
        ''' <summary>
        ''' Loaded through the plain-Guid lookup; an unset value is saved as Nothing.
        ''' </summary>
        Public Property ID As Nullable(Of System.Guid)
        Public Property EDUCATIONALMAJORCODEID As Nullable(Of System.Guid)
        Public Property COMMENT As String

        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim value As Object = Nothing
            Dim dfv As DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            Dim guidValue As Guid = Guid.Empty
            ' Each key is looked up independently, so a row without COMMENT still loads its ID and
            ' code.
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALMAJORCODEID", guidValue) Then
                Me.EDUCATIONALMAJORCODEID = guidValue
            End If
            strValue = Nothing
            ' The comment text is copied unchanged when present.
            If dfi.TryGetValueForPropertyAssignment("COMMENT", strValue) Then
                Me.COMMENT = strValue
            End If
            Dim dtValue As DateTime? = Nothing
        End Sub

        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem()
            Dim value As Object = Nothing
            value = Me.ID
            dfi.SetValueIfNotNull("ID", value)
            ' The code ID is boxed, so an unset value reaches SetValueIfNotNull as Nothing.
            value = Me.EDUCATIONALMAJORCODEID
            dfi.SetValueIfNotNull("EDUCATIONALMAJORCODEID", value)
            value = Me.COMMENT
            dfi.SetValueIfNotNull("COMMENT", value)

            Return dfi
        End Function
    End Class

    ''' <summary>
    ''' One minor row. It reads and writes the same keys as EDUCATIONALMAJOR_DATAITEM, including
    ''' EDUCATIONALMAJORCODEID, so both classes build identical items from identical values.
    ''' </summary>
    Public NotInheritable Class EDUCATIONALMINOR_DATAITEM
        ''' <summary>
        ''' Loaded through the plain-Guid lookup; an unset value is saved as Nothing.
        ''' </summary>
        Public Property ID As Nullable(Of System.Guid)
        Public Property EDUCATIONALMAJORCODEID As Nullable(Of System.Guid)
        Public Property COMMENT As String

        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim value As Object = Nothing
            Dim dfv As DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            Dim guidValue As Guid = Guid.Empty
            ' Each key is looked up independently, as in the major rows.
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALMAJORCODEID", guidValue) Then
                Me.EDUCATIONALMAJORCODEID = guidValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENT", strValue) Then
                Me.COMMENT = strValue
            End If
            Dim dtValue As DateTime? = Nothing
        End Sub

        ''' <summary>
        ''' Three keys are written, matching what SetValues reads for this class.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem()
            Dim value As Object = Nothing
            value = Me.ID
            dfi.SetValueIfNotNull("ID", value)
            value = Me.EDUCATIONALMAJORCODEID
            dfi.SetValueIfNotNull("EDUCATIONALMAJORCODEID", value)
            value = Me.COMMENT
            dfi.SetValueIfNotNull("COMMENT", value)

            Return dfi
        End Function
    End Class

#End Region

End Class
End Namespace
