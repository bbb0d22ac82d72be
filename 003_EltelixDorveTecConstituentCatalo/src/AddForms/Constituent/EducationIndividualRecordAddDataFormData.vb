' Holds the field values of an add form for an individual record and converts them to and from a
' DataForms.DataFormItem keyed by field name. The fields cover names, birth date, gender, address,
' phones, email, a spouse, an organization link and address-validation data. Loading runs through
' SetValues, which is reached from the constructors and from SetValuesFromDataFormItem. It assigns
' only the keys the item supplies, so every other field keeps its property initializer. Saving
' runs through ToDataFormItem, which builds a new item from each property under the same keys and
' leaves out the two country arrays. The two nested row classes carry those arrays, which are read
' on load only.
Option Explicit On
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Namespace AddForms.Constituent
''' <summary>
''' Sealed holder of form values. Adding a field needs three things: a property, the same key string
''' in SetValues, and the same key string in BuildDataFormItemForSave. Without the SetValues key the
''' field is lost on load, and without the BuildDataFormItemForSave key it is lost on save.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
Public NotInheritable Class EducationIndividualRecordAddDataFormData
    Inherits Eltelix.DorveTec.WebAPI.AddFormData

    ''' <summary>
    ''' String fields start as Nothing. SetValues replaces a string field only when the item carries
    ''' its key, and BuildDataFormItemForSave passes Nothing for a string field that was never set.
    ''' </summary>
    Public Property LASTNAME As System.String

    Public Property FIRSTNAME As System.String

    Public Property MIDDLENAME As System.String

    ''' <summary>
    ''' Code fields are Nullable(Of Guid), so "nothing chosen" is an empty value rather than
    ''' Guid.Empty. Boxing an empty Nullable gives Nothing on save. A field loaded by SetValues
    ''' always has HasValue True, because SetValues reads it through a plain Guid local.
    ''' </summary>
    Public Property TITLECODEID As System.Nullable(Of System.Guid)

    Public Property SUFFIXCODEID As System.Nullable(Of System.Guid)

    Public Property NICKNAME As System.String

    Public Property MAIDENNAME As System.String

    ''' <summary>
    ''' The initializer turns a string literal into a FuzzyDate through that type's conversion from
    ''' String. SetValues keeps this value when the item lacks the BIRTHDATE key or holds DBNull. On
    ''' save the date travels as ToStorageString text.
    ''' </summary>
    Public Property BIRTHDATE As FuzzyDate = "00000000"

    ''' <summary>
    ''' The underlying type is Integer, but SetValues reads the code as a Byte and casts it with
    ''' CType. CType does not check enum membership, so a stored 7 would be kept as a bare
    ''' (GENDERCODEVALUES)7 rather than rejected.
    ''' </summary>
    Public Enum GENDERCODEVALUES
        Unknown = 0
        Male = 1
        Female = 2
    End Enum

    ''' <summary>
    ''' A fresh object reports Unknown (0). SetValues changes this field only when the item carries
    ''' GENDERCODE, so a stored 2 becomes Female and a missing key keeps Unknown.
    ''' </summary>
    Public Property GENDERCODE As GENDERCODEVALUES = GENDERCODEVALUES.Unknown

    Public Property MARITALSTATUSCODEID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' The ADDRESS_ fields describe one address. Each is loaded and saved on its own under its own
    ''' key, and nothing in this class checks that they agree with each other, for example that
    ''' ADDRESS_STATEID fits ADDRESS_COUNTRYID.
    ''' </summary>
    Public Property ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)

    Public Property ADDRESS_COUNTRYID As System.Nullable(Of System.Guid)

    Public Property ADDRESS_ADDRESSBLOCK As System.String

    Public Property ADDRESS_CITY As System.String

    Public Property ADDRESS_STATEID As System.Nullable(Of System.Guid)

    Public Property ADDRESS_POSTCODE As System.String

    ''' <summary>
    ''' Nullable Boolean flags start as False, except COPYPRIMARYINFORMATION and
    ''' ISSPOUSERELATIONSHIP, which start as True. After a successful load a flag always holds True
    ''' or False, because SetValues reads flags through a plain Boolean.
    ''' </summary>
    Public Property ADDRESS_DONOTMAIL As System.Nullable(Of System.Boolean) = False

    Public Property ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Two phone slots each pair a type code with a number. The slots are stored independently, so
    ''' a number can be saved without a type code and a type code without a number.
    ''' </summary>
    Public Property PHONE_PHONETYPECODEID As System.Nullable(Of System.Guid)

    Public Property PHONE_NUMBER As System.String

    Public Property PHONE2_PHONETYPECODEID As System.Nullable(Of System.Guid)

    Public Property PHONE2_NUMBER As System.String

    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)

    Public Property EMAILADDRESS_EMAILADDRESS As System.String

    Public Property SKIP_ADDING_SECURITYGROUPS As System.Nullable(Of System.Boolean) = False

    ''' <summary>
    ''' The SPOUSE_ fields below repeat the individual's name, birth date and gender fields. They
    ''' are read and written exactly like the individual's fields, but under SPOUSE_-prefixed keys.
    ''' </summary>
    Public Property EXISTINGSPOUSE As System.Nullable(Of System.Boolean) = False

    Public Property SPOUSEID As System.Nullable(Of System.Guid)

    Public Property SPOUSE_LASTNAME As System.String

    Public Property SPOUSE_FIRSTNAME As System.String

    Public Property SPOUSE_MIDDLENAME As System.String

    Public Property SPOUSE_TITLECODEID As System.Nullable(Of System.Guid)

    Public Property SPOUSE_SUFFIXCODEID As System.Nullable(Of System.Guid)

    Public Property SPOUSE_NICKNAME As System.String

    Public Property SPOUSE_MAIDENNAME As System.String

    ''' <summary>
    ''' Uses the same initializer and the same DBNull, String and CType load rules as BIRTHDATE.
    ''' </summary>
    Public Property SPOUSE_BIRTHDATE As FuzzyDate = "00000000"

    ''' <summary>
    ''' Has the same three members as GENDERCODEVALUES and is read the same way, from a Byte cast
    ''' with CType, so values outside 0 to 2 are kept as bare numbers here too.
    ''' </summary>
    Public Enum SPOUSE_GENDERCODEVALUES
        Unknown = 0
        Male = 1
        Female = 2
    End Enum

    Public Property SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES = SPOUSE_GENDERCODEVALUES.Unknown

    Public Property SPOUSE_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)

    Public Property SPOUSE_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' The date fields are Nullable(Of DateTime) with no initializer, so they stay empty until a
    ''' load supplies them, and an empty date boxes to Nothing on save.
    ''' </summary>
    Public Property SPOUSE_STARTDATE As System.Nullable(Of System.DateTime)

    ''' <summary>
    ''' One of only two flags that default to True. A fresh object therefore sends True for this key
    ''' unless a caller or a load changes it.
    ''' </summary>
    Public Property COPYPRIMARYINFORMATION As System.Nullable(Of System.Boolean) = True

    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of System.Boolean) = False

    ''' <summary>
    ''' This is a plain Decimal, not a Nullable, so it can never be empty and never boxes to Nothing
    ''' on save. A fresh object sends 100.0.
    ''' </summary>
    Public Property PRIMARYSOFTCREDITMATCHFACTOR As System.Decimal = 100.0

    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of System.Boolean) = False

    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As System.Decimal = 100.0

    ''' <summary>
    ''' The ORGANIZATION_ fields below repeat the address block and a single phone under
    ''' ORGANIZATION_ keys. They also add relationship dates and contact flags.
    ''' </summary>
    Public Property EXISTINGORGANIZATION As System.Nullable(Of System.Boolean) = False

    Public Property ORGANIZATIONID As System.Nullable(Of System.Guid)

    Public Property ORGANIZATION_NAME As System.String

    Public Property ORGANIZATION_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)

    Public Property ORGANIZATION_COUNTRYID As System.Nullable(Of System.Guid)

    Public Property ORGANIZATION_ADDRESSBLOCK As System.String

    Public Property ORGANIZATION_CITY As System.String

    Public Property ORGANIZATION_STATEID As System.Nullable(Of System.Guid)

    Public Property ORGANIZATION_POSTCODE As System.String

    Public Property ORGANIZATION_DONOTMAIL As System.Nullable(Of System.Boolean) = False

    Public Property ORGANIZATION_DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)

    Public Property ORGANIZATION_PHONETYPECODEID As System.Nullable(Of System.Guid)

    Public Property ORGANIZATION_NUMBER As System.String

    Public Property ORGANIZATION_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)

    Public Property ORGANIZATION_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)

    Public Property ORGANIZATION_STARTDATE As System.Nullable(Of System.DateTime)

    Public Property ORGANIZATION_ENDDATE As System.Nullable(Of System.DateTime)

    Public Property ISCONTACT As System.Nullable(Of System.Boolean) = False

    Public Property CONTACTTYPECODEID As System.Nullable(Of System.Guid)

    Public Property ISPRIMARYCONTACT As System.Nullable(Of System.Boolean) = False

    Public Property POSITION As System.String

    Public Property ISMATCHINGGIFTRELATIONSHIP As System.Nullable(Of System.Boolean) = False

    Public Property RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)

    Public Property PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' The ADDRESS_ validation fields here match the ORGANIZATION_ validation fields declared after
    ''' the constructors, field for field. Each set is loaded and saved with the same per-type
    ''' rules.
    ''' </summary>
    Public Property ADDRESS_OMITFROMVALIDATION As System.Nullable(Of System.Boolean) = False

    Public Property ADDRESS_DPC As System.String

    Public Property ADDRESS_CART As System.String

    Public Property ADDRESS_LOT As System.String

    Public Property ADDRESS_COUNTYCODEID As System.Nullable(Of System.Guid)

    Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)

    Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Nullable(Of System.DateTime)

    Public Property ADDRESS_VALIDATIONMESSAGE As System.String

    ''' <summary>
    ''' This is Nullable(Of Int32) but starts at 0 rather than empty. SetValues reads it from the
    ''' raw field value rather than through TryGetValueForPropertyAssignment, so it can branch on
    ''' DBNull and String itself.
    ''' </summary>
    Public Property ADDRESS_CERTIFICATIONDATA As System.Nullable(Of System.Int32) = 0


    ''' <summary>
    ''' These are public array fields, not properties, so they have no initializer and stay Nothing
    ''' until SetValues finds their keys. BuildDataFormItemForSave writes neither array, so their
    ''' contents come in on load only.
    ''' </summary>
    Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
    Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()

    ''' <summary>
    ''' Leaves every member at its initializer: for example, GENDERCODE is Unknown, both match
    ''' factors are 100.0 and both arrays are Nothing.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Loads from a service reply, reading only reply.DataFormItem. AndAlso stops before touching
    ''' DataFormItem when reply is Nothing. With no reply or no item, the object keeps the same
    ''' defaults as New().
    ''' </summary>
    Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
        If (Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing) Then
            Me.SetValues(reply.DataFormItem)
        End If

    End Sub

    ''' <summary>
    ''' Loads straight through SetValues, which returns at once for a Nothing item, so passing a
    ''' Nothing item yields an object with default values.
    ''' </summary>
    Public Sub New(ByVal dfi As DataForms.DataFormItem)
        MyBase.New()
        Me.SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Hands the raw XML text to a SetValuesFromDataFormItem overload that takes a String. The
    ''' override declared in this class accepts only an already parsed DataFormItem.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As System.String)
        MyBase.New
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' The ORGANIZATION_ validation set starts here and matches the ADDRESS_ validation set.
    ''' ORGANIZATION_CERTIFICATIONDATA likewise starts at 0.
    ''' </summary>
    Public Property ORGANIZATION_OMITFROMVALIDATION As System.Nullable(Of System.Boolean) = False

    Public Property ORGANIZATION_DPC As System.String

    Public Property ORGANIZATION_CART As System.String

    Public Property ORGANIZATION_LOT As System.String

    Public Property ORGANIZATION_COUNTYCODEID As System.Nullable(Of System.Guid)

    Public Property ORGANIZATION_CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)

    Public Property ORGANIZATION_LASTVALIDATIONATTEMPTDATE As System.Nullable(Of System.DateTime)

    Public Property ORGANIZATION_VALIDATIONMESSAGE As System.String

    Public Property ORGANIZATION_CERTIFICATIONDATA As System.Nullable(Of System.Int32) = 0

    ''' <summary>
    ''' The second flag that defaults to True. Like the others, once loaded it always holds a value.
    ''' </summary>
    Public Property ISSPOUSERELATIONSHIP As System.Nullable(Of System.Boolean) = True

    Public Property HOUSEHOLDCOPYPRIMARYCONTACTINFO As System.Nullable(Of System.Boolean) = False

    Public Property JOBCATEGORYCODEID As System.Nullable(Of System.Guid)

    Public Property CAREERLEVELCODEID As System.Nullable(Of System.Guid)

    Public Property ADDRESS_INFOSOURCECODEID As System.Nullable(Of System.Guid)

    Public Property ORGANIZATION_INFOSOURCECODEID As System.Nullable(Of System.Guid)

    Public Property TITLE2CODEID As System.Nullable(Of System.Guid)

    Public Property SUFFIX2CODEID As System.Nullable(Of System.Guid)

    Public Property SPOUSE_TITLE2CODEID As System.Nullable(Of System.Guid)

    Public Property SPOUSE_SUFFIX2CODEID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' The last key that SetValues reads and BuildDataFormItemForSave writes. Any new key must be
    ''' added to both methods in the same way.
    ''' </summary>
    Public Property SKIP_ADDING_SITES As System.Nullable(Of System.Boolean) = False


    ''' <summary>
    ''' Returns the shared SpecId of EducationIndividualRecordAddDataForm rather than a per-instance
    ''' value, so every instance of this class reports the same form ID.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return EducationIndividualRecordAddDataForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Builds a fresh item on every call, so later edits to a returned item never flow back into
    ''' these properties, and later property changes never show up in an item returned earlier.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataForms.DataFormItem
        Return Me.BuildDataFormItemForSave
    End Function

    ''' <summary>
    ''' Copies values from the item into the properties, one key at a time. A key that is absent, or
    ''' a try call that returns False, leaves that property as it was. Calling SetValues twice
    ''' therefore merges the second item over the first instead of resetting the object. Most fields
    ''' use TryGetValueForPropertyAssignment with a typed local. The birth dates, post codes, match
    ''' factors, certification data and both lists instead read the raw DataFormFieldValue, so they
    ''' can branch on DBNull and String.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataForms.DataFormItem)
        ' A Nothing item is a no-op rather than an error, which is what lets the constructors pass
        ' a possibly missing item straight through.
        If (dfi Is Nothing) Then Return
        Dim obj As Object = Nothing
        Dim dfv As DataForms.DataFormFieldValue = Nothing
        Dim _ValidValue As Boolean = Nothing
        Dim bt As Byte = Nothing
        Dim dt As Nullable(Of Date) = Nothing

        Dim defaultFuzzyDate As FuzzyDate
        Dim defaultInt As Nullable(Of System.Int32)

        Dim sValue As System.String = Nothing
        ' Pattern for string fields: the local is reset to Nothing before each try call, and the
        ' property is assigned only when the call returns True.
        If dfi.TryGetValueForPropertyAssignment("LASTNAME", sValue) Then
            Me.LASTNAME = sValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", sValue) Then
            Me.FIRSTNAME = sValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", sValue) Then
            Me.MIDDLENAME = sValue
        End If
        ' Guid fields reuse one local, which is reset to Guid.Empty before every call so each
        ' lookup starts from the same value, whatever the previous field left in it.
        Dim gValue As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("TITLECODEID", gValue) Then
            Me.TITLECODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", gValue) Then
            Me.SUFFIXCODEID = gValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("NICKNAME", sValue) Then
            Me.NICKNAME = sValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", sValue) Then
            Me.MAIDENNAME = sValue
        End If
        obj = Nothing
        dfv = Nothing
        ' The branch below tests dfv rather than the returned flag. Because dfv is cleared first,
        ' a call that leaves it unset falls through and the property is left unchanged.
        _ValidValue = dfi.TryGetValue("BIRTHDATE", dfv)
        If dfv IsNot Nothing Then
            obj = dfv.Value
            If obj IsNot Nothing Then
                ' DBNull does nothing here, so BIRTHDATE keeps its current value. A String is
                ' parsed by DataListUtility.DataListStringValueToFuzzyDate, which is how the
                ' ToStorageString text written on save is read back. Any other value goes through
                ' CType, which throws InvalidCastException if it cannot become a FuzzyDate.
                If obj Is DBNull.Value Then
                ElseIf TypeOf obj Is String Then
                    Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(obj, String))
                Else
                    Me.BIRTHDATE = If(obj Is Nothing, defaultFuzzyDate, CType(obj, FuzzyDate))
                End If
            End If
        End If
        bt = 0
        ' The code is read as a Byte and cast to the enum. A stored 1 becomes Male, while a
        ' missing key leaves whatever value the property already had.
        If dfi.TryGetValueForPropertyAssignment("GENDERCODE", bt) Then
            Me.GENDERCODE = CType(bt, GENDERCODEVALUES)
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("MARITALSTATUSCODEID", gValue) Then
            Me.MARITALSTATUSCODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", gValue) Then
            Me.ADDRESS_ADDRESSTYPECODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", gValue) Then
            Me.ADDRESS_COUNTRYID = gValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", sValue) Then
            Me.ADDRESS_ADDRESSBLOCK = sValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", sValue) Then
            Me.ADDRESS_CITY = sValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", gValue) Then
            Me.ADDRESS_STATEID = gValue
        End If
        obj = Nothing
        dfv = Nothing
        ' Post code via the raw value: DBNull keeps the current text, a String is used as is, and
        ' any other value becomes text through CType. For example, a boxed Integer 12345 becomes
        ' "12345".
        _ValidValue = dfi.TryGetValue("ADDRESS_POSTCODE", dfv)
        If dfv IsNot Nothing Then
            obj = dfv.Value
            If obj IsNot Nothing Then
                If obj Is DBNull.Value Then
                ElseIf TypeOf obj Is String Then
                    Me.ADDRESS_POSTCODE = DirectCast(obj, System.String)
                Else
                    Me.ADDRESS_POSTCODE = CType(obj, String)
                End If
            End If
        End If
        ' Boolean fields share one plain local, reset to False before each call. A loaded flag is
        ' therefore always True or False, never an empty Nullable.
        Dim _bValue As System.Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", _bValue) Then
            Me.ADDRESS_DONOTMAIL = _bValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", gValue) Then
            Me.ADDRESS_DONOTMAILREASONCODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PHONE_PHONETYPECODEID", gValue) Then
            Me.PHONE_PHONETYPECODEID = gValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("PHONE_NUMBER", sValue) Then
            Me.PHONE_NUMBER = sValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PHONE2_PHONETYPECODEID", gValue) Then
            Me.PHONE2_PHONETYPECODEID = gValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("PHONE2_NUMBER", sValue) Then
            Me.PHONE2_NUMBER = sValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", gValue) Then
            Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = gValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", sValue) Then
            Me.EMAILADDRESS_EMAILADDRESS = sValue
        End If
        _bValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", _bValue) Then
            Me.SKIP_ADDING_SECURITYGROUPS = _bValue
        End If
        _bValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("EXISTINGSPOUSE", _bValue) Then
            Me.EXISTINGSPOUSE = _bValue
        End If
        gValue = Guid.Empty
        ' SPOUSEID is read whatever EXISTINGSPOUSE holds. Nothing in this class ties the two
        ' together, or ties SPOUSEID to the SPOUSE_ name fields.
        If dfi.TryGetValueForPropertyAssignment("SPOUSEID", gValue) Then
            Me.SPOUSEID = gValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_LASTNAME", sValue) Then
            Me.SPOUSE_LASTNAME = sValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", sValue) Then
            Me.SPOUSE_FIRSTNAME = sValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", sValue) Then
            Me.SPOUSE_MIDDLENAME = sValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", gValue) Then
            Me.SPOUSE_TITLECODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", gValue) Then
            Me.SPOUSE_SUFFIXCODEID = gValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", sValue) Then
            Me.SPOUSE_NICKNAME = sValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", sValue) Then
            Me.SPOUSE_MAIDENNAME = sValue
        End If
        obj = Nothing
        dfv = Nothing
        ' Uses the same DBNull, String and CType handling as BIRTHDATE, under the SPOUSE_BIRTHDATE
        ' key.
        _ValidValue = dfi.TryGetValue("SPOUSE_BIRTHDATE", dfv)
        If dfv IsNot Nothing Then
            obj = dfv.Value
            If obj IsNot Nothing Then
                If obj Is DBNull.Value Then
                ElseIf TypeOf obj Is String Then
                    Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(obj, String))
                Else
                    Me.SPOUSE_BIRTHDATE = If(obj Is Nothing, defaultFuzzyDate, CType(obj, FuzzyDate))
                End If
            End If
        End If
        bt = 0
        ' Same Byte-to-enum cast as GENDERCODE, but into SPOUSE_GENDERCODEVALUES.
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", bt) Then
            Me.SPOUSE_GENDERCODE = CType(bt, SPOUSE_GENDERCODEVALUES)
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", gValue) Then
            Me.SPOUSE_RELATIONSHIPTYPECODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", gValue) Then
            Me.SPOUSE_RECIPROCALTYPECODEID = gValue
        End If
        ' Dates go through a Nullable(Of Date) local reset to Nothing before each call. The
        ' property takes whatever the local holds when the call returns True, including an empty
        ' value.
        dt = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_STARTDATE", dt) Then
            Me.SPOUSE_STARTDATE = dt
        End If
        _bValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("COPYPRIMARYINFORMATION", _bValue) Then
            Me.COPYPRIMARYINFORMATION = _bValue
        End If
        _bValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", _bValue) Then
            Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = _bValue
        End If
        obj = Nothing
        dfv = Nothing
        ' A String goes through DataListStringValueToDec, and any other value goes through CType
        ' to Decimal; for example, a boxed Integer 50 becomes 50D. On a fresh object, DBNull or a
        ' missing key keeps 100.0.
        _ValidValue = dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", dfv)
        If dfv IsNot Nothing Then
            obj = dfv.Value
            If obj IsNot Nothing Then
                If obj Is DBNull.Value Then
                ElseIf TypeOf obj Is String Then
                    Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(obj, String))
                Else
                    Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(obj, System.Decimal)
                End If
            End If
        End If
        _bValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", _bValue) Then
            Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = _bValue
        End If
        obj = Nothing
        dfv = Nothing
        ' Uses the same rules as PRIMARYSOFTCREDITMATCHFACTOR, with the same default of 100.0.
        _ValidValue = dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", dfv)
        If dfv IsNot Nothing Then
            obj = dfv.Value
            If obj IsNot Nothing Then
                If obj Is DBNull.Value Then
                ElseIf TypeOf obj Is String Then
                    Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(obj, String))
                Else
                    Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(obj, System.Decimal)
                End If
            End If
        End If
        _bValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("EXISTINGORGANIZATION", _bValue) Then
            Me.EXISTINGORGANIZATION = _bValue
        End If
        gValue = Guid.Empty
        ' Read whatever EXISTINGORGANIZATION holds. The flag and the ID are stored side by side
        ' with no check between them.
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATIONID", gValue) Then
            Me.ORGANIZATIONID = gValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_NAME", sValue) Then
            Me.ORGANIZATION_NAME = sValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_ADDRESSTYPECODEID", gValue) Then
            Me.ORGANIZATION_ADDRESSTYPECODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_COUNTRYID", gValue) Then
            Me.ORGANIZATION_COUNTRYID = gValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_ADDRESSBLOCK", sValue) Then
            Me.ORGANIZATION_ADDRESSBLOCK = sValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_CITY", sValue) Then
            Me.ORGANIZATION_CITY = sValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_STATEID", gValue) Then
            Me.ORGANIZATION_STATEID = gValue
        End If
        obj = Nothing
        dfv = Nothing
        ' Same outcome as ADDRESS_POSTCODE: DBNull keeps the current text, and anything else
        ' becomes text through CType.
        _ValidValue = dfi.TryGetValue("ORGANIZATION_POSTCODE", dfv)
        If dfv IsNot Nothing Then
            obj = dfv.Value
            If obj IsNot Nothing Then
                If obj Is DBNull.Value Then
                ElseIf TypeOf obj Is String Then
                    Me.ORGANIZATION_POSTCODE = CType(obj, String)
                Else
                    Me.ORGANIZATION_POSTCODE = CType(obj, String)
                End If
            End If
        End If
        _bValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_DONOTMAIL", _bValue) Then
            Me.ORGANIZATION_DONOTMAIL = _bValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_DONOTMAILREASONCODEID", gValue) Then
            Me.ORGANIZATION_DONOTMAILREASONCODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_PHONETYPECODEID", gValue) Then
            Me.ORGANIZATION_PHONETYPECODEID = gValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_NUMBER", sValue) Then
            Me.ORGANIZATION_NUMBER = sValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_RELATIONSHIPTYPECODEID", gValue) Then
            Me.ORGANIZATION_RELATIONSHIPTYPECODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_RECIPROCALTYPECODEID", gValue) Then
            Me.ORGANIZATION_RECIPROCALTYPECODEID = gValue
        End If
        ' The start and end dates are read independently. No ordering between
        ' ORGANIZATION_STARTDATE and ORGANIZATION_ENDDATE is checked here.
        dt = Nothing
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_STARTDATE", dt) Then
            Me.ORGANIZATION_STARTDATE = dt
        End If
        dt = Nothing
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_ENDDATE", dt) Then
            Me.ORGANIZATION_ENDDATE = dt
        End If
        _bValue = Nothing
        ' The contact flags and POSITION are each read on their own. None is skipped when
        ' ISCONTACT is False.
        If dfi.TryGetValueForPropertyAssignment("ISCONTACT", _bValue) Then
            Me.ISCONTACT = _bValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", gValue) Then
            Me.CONTACTTYPECODEID = gValue
        End If
        _bValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", _bValue) Then
            Me.ISPRIMARYCONTACT = _bValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("POSITION", sValue) Then
            Me.POSITION = sValue
        End If
        _bValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", _bValue) Then
            Me.ISMATCHINGGIFTRELATIONSHIP = _bValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", gValue) Then
            Me.RECIPROCALRECOGNITIONTYPECODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", gValue) Then
            Me.PRIMARYRECOGNITIONTYPECODEID = gValue
        End If
        _bValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", _bValue) Then
            Me.ADDRESS_OMITFROMVALIDATION = _bValue
        End If
        sValue = Nothing
        ' The address validation strings and codes follow the ordinary string, Guid and date
        ' patterns. Only the certification data below needs raw-value handling.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", sValue) Then
            Me.ADDRESS_DPC = sValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", sValue) Then
            Me.ADDRESS_CART = sValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", sValue) Then
            Me.ADDRESS_LOT = sValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", gValue) Then
            Me.ADDRESS_COUNTYCODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", gValue) Then
            Me.ADDRESS_CONGRESSIONALDISTRICTCODEID = gValue
        End If
        dt = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", dt) Then
            Me.ADDRESS_LASTVALIDATIONATTEMPTDATE = dt
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", sValue) Then
            Me.ADDRESS_VALIDATIONMESSAGE = sValue
        End If
        obj = Nothing
        dfv = Nothing
        ' A String goes through DataListStringValueToInt, and anything else goes through CType to
        ' Nullable(Of Int32). On a fresh object, DBNull or a missing key keeps 0.
        _ValidValue = dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", dfv)
        If dfv IsNot Nothing Then
            obj = dfv.Value
            If obj IsNot Nothing Then
                If obj Is DBNull.Value Then
                ElseIf TypeOf obj Is String Then
                    Me.ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(obj, String))
                Else
                    Me.ADDRESS_CERTIFICATIONDATA = If(obj Is Nothing, defaultInt, CType(obj, System.Nullable(Of System.Int32)))
                End If
            End If
        End If
        _bValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_OMITFROMVALIDATION", _bValue) Then
            Me.ORGANIZATION_OMITFROMVALIDATION = _bValue
        End If
        sValue = Nothing
        ' The organization validation fields are read with the same per-type rules as the ADDRESS_
        ' ones above.
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_DPC", sValue) Then
            Me.ORGANIZATION_DPC = sValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_CART", sValue) Then
            Me.ORGANIZATION_CART = sValue
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_LOT", sValue) Then
            Me.ORGANIZATION_LOT = sValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_COUNTYCODEID", gValue) Then
            Me.ORGANIZATION_COUNTYCODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_CONGRESSIONALDISTRICTCODEID", gValue) Then
            Me.ORGANIZATION_CONGRESSIONALDISTRICTCODEID = gValue
        End If
        dt = Nothing
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_LASTVALIDATIONATTEMPTDATE", dt) Then
            Me.ORGANIZATION_LASTVALIDATIONATTEMPTDATE = dt
        End If
        sValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_VALIDATIONMESSAGE", sValue) Then
            Me.ORGANIZATION_VALIDATIONMESSAGE = sValue
        End If
        obj = Nothing
        dfv = Nothing
        ' Uses the same rules as ADDRESS_CERTIFICATIONDATA, with the same default of 0.
        _ValidValue = dfi.TryGetValue("ORGANIZATION_CERTIFICATIONDATA", dfv)
        If dfv IsNot Nothing Then
            obj = dfv.Value
            If obj IsNot Nothing Then
                If obj Is DBNull.Value Then
                ElseIf TypeOf obj Is String Then
                    Me.ORGANIZATION_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(obj, String))
                Else
                    Me.ORGANIZATION_CERTIFICATIONDATA = If(obj Is Nothing, defaultInt, CType(obj, System.Nullable(Of System.Int32)))
                End If
            End If
        End If


        obj = Nothing
        dfv = Nothing
        ' A list arrives as a field value whose Items member is read through late binding, because
        ' obj is typed Object. Each element must be a DataFormItem, or the For Each conversion
        ' throws.
        _ValidValue = dfi.TryGetValue("VALIDATIONCOUNTRIES", dfv)
        If dfv IsNot Nothing Then
            obj = dfv.Value
            If obj IsNot Nothing Then
                If obj Is DBNull.Value Then
                Else
                    ' If Items is Nothing, the array keeps whatever it held before; otherwise the
                    ' loop below builds a replacement.
                    obj = obj.Items
                    If obj IsNot Nothing Then
                        ' Each row becomes a new VALIDATIONCOUNTRIES_DATAITEM, filled by its own
                        ' SetValues in source order. An empty Items collection yields a
                        ' zero-length array, not Nothing.
                        Dim _dfiList As List(Of VALIDATIONCOUNTRIES_DATAITEM) = New List(Of VALIDATIONCOUNTRIES_DATAITEM)
                        For Each _dfi2 As DataForms.DataFormItem In (CType(obj, IEnumerable))
                            Dim _di As New VALIDATIONCOUNTRIES_DATAITEM
                            _di.SetValues(_dfi2)
                            _dfiList.Add(_di)
                        Next
                        ' The list is converted to an array that replaces the field outright, so
                        ' rows from an earlier load are not kept.
                        obj = _dfiList.ToArray
                        Me.VALIDATIONCOUNTRIES = CType(obj, VALIDATIONCOUNTRIES_DATAITEM())
                    End If
                End If
            End If
        End If

        obj = Nothing
        dfv = Nothing
        ' Uses the same list handling as VALIDATIONCOUNTRIES, building ZIPLOOKUPCOUNTRIES_DATAITEM
        ' rows.
        _ValidValue = dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dfv)
        If dfv IsNot Nothing Then
            obj = dfv.Value
            If obj IsNot Nothing Then
                If obj Is DBNull.Value Then
                Else
                    obj = obj.Items
                    If obj IsNot Nothing Then
                        Dim _dfiList As List(Of ZIPLOOKUPCOUNTRIES_DATAITEM) = New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
                        For Each _dfi2 As DataForms.DataFormItem In (CType(obj, IEnumerable))
                            Dim _di As New ZIPLOOKUPCOUNTRIES_DATAITEM
                            _di.SetValues(_dfi2)
                            _dfiList.Add(_di)
                        Next
                        obj = _dfiList.ToArray
                        Me.ZIPLOOKUPCOUNTRIES = CType(obj, ZIPLOOKUPCOUNTRIES_DATAITEM())
                    End If
                End If
            End If
        End If
        ' The remaining fields use the same try-and-assign pattern. Their place after the lists
        ' has no effect, because each key is read independently of the others.
        _bValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISSPOUSERELATIONSHIP", _bValue) Then
            Me.ISSPOUSERELATIONSHIP = _bValue
        End If
        _bValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("HOUSEHOLDCOPYPRIMARYCONTACTINFO", _bValue) Then
            Me.HOUSEHOLDCOPYPRIMARYCONTACTINFO = _bValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("JOBCATEGORYCODEID", gValue) Then
            Me.JOBCATEGORYCODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CAREERLEVELCODEID", gValue) Then
            Me.CAREERLEVELCODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", gValue) Then
            Me.ADDRESS_INFOSOURCECODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_INFOSOURCECODEID", gValue) Then
            Me.ORGANIZATION_INFOSOURCECODEID = gValue
        End If
        gValue = Guid.Empty
        ' The second title and suffix codes, for both the individual and the spouse, are separate
        ' keys from TITLECODEID and SUFFIXCODEID and are loaded on their own.
        If dfi.TryGetValueForPropertyAssignment("TITLE2CODEID", gValue) Then
            Me.TITLE2CODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SUFFIX2CODEID", gValue) Then
            Me.SUFFIX2CODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLE2CODEID", gValue) Then
            Me.SPOUSE_TITLE2CODEID = gValue
        End If
        gValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIX2CODEID", gValue) Then
            Me.SPOUSE_SUFFIX2CODEID = gValue
        End If
        _bValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", _bValue) Then
            Me.SKIP_ADDING_SITES = _bValue
        End If

    End Sub

    ''' <summary>
    ''' Writes each property under the same key that SetValues reads, so an item built here can be
    ''' loaded back through SetValues; the two country arrays are not written. Every value is boxed
    ''' into obj first. An empty Nullable boxes to Nothing, while non-Nullable members, namely the
    ''' gender enums, the match factors and the birth-date text, always box to a value.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataForms.DataFormItem
        ' A new item on every call; nothing is cached between saves.
        Dim dfi As DataForms.DataFormItem = New DataForms.DataFormItem()
        Dim obj As Object = Nothing

        obj = Me.LASTNAME
        dfi.SetValueIfNotNull("LASTNAME", obj)
        obj = Me.FIRSTNAME
        dfi.SetValueIfNotNull("FIRSTNAME", obj)
        obj = Me.MIDDLENAME
        dfi.SetValueIfNotNull("MIDDLENAME", obj)
        obj = Me.TITLECODEID
        dfi.SetValueIfNotNull("TITLECODEID", obj)
        obj = Me.SUFFIXCODEID
        dfi.SetValueIfNotNull("SUFFIXCODEID", obj)
        obj = Me.NICKNAME
        dfi.SetValueIfNotNull("NICKNAME", obj)
        obj = Me.MAIDENNAME
        dfi.SetValueIfNotNull("MAIDENNAME", obj)
        ' The birth date is sent as ToStorageString text rather than as a FuzzyDate, and SetValues
        ' turns that text back with DataListStringValueToFuzzyDate.
        obj = Me.BIRTHDATE.ToStorageString
        dfi.SetValueIfNotNull("BIRTHDATE", obj)
        ' The enum is boxed as a GENDERCODEVALUES value, not as the Byte that SetValues reads.
        ' Because it is not Nullable, it always boxes to a value, Unknown when never set.
        obj = Me.GENDERCODE
        dfi.SetValueIfNotNull("GENDERCODE", obj)
        obj = Me.MARITALSTATUSCODEID
        dfi.SetValueIfNotNull("MARITALSTATUSCODEID", obj)
        obj = Me.ADDRESS_ADDRESSTYPECODEID
        dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", obj)
        obj = Me.ADDRESS_COUNTRYID
        dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", obj)
        obj = Me.ADDRESS_ADDRESSBLOCK
        dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", obj)
        obj = Me.ADDRESS_CITY
        dfi.SetValueIfNotNull("ADDRESS_CITY", obj)
        obj = Me.ADDRESS_STATEID
        dfi.SetValueIfNotNull("ADDRESS_STATEID", obj)
        obj = Me.ADDRESS_POSTCODE
        dfi.SetValueIfNotNull("ADDRESS_POSTCODE", obj)
        obj = Me.ADDRESS_DONOTMAIL
        dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", obj)
        obj = Me.ADDRESS_DONOTMAILREASONCODEID
        dfi.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", obj)
        obj = Me.PHONE_PHONETYPECODEID
        dfi.SetValueIfNotNull("PHONE_PHONETYPECODEID", obj)
        obj = Me.PHONE_NUMBER
        dfi.SetValueIfNotNull("PHONE_NUMBER", obj)
        obj = Me.PHONE2_PHONETYPECODEID
        dfi.SetValueIfNotNull("PHONE2_PHONETYPECODEID", obj)
        obj = Me.PHONE2_NUMBER
        dfi.SetValueIfNotNull("PHONE2_NUMBER", obj)
        obj = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
        dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", obj)
        obj = Me.EMAILADDRESS_EMAILADDRESS
        dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", obj)
        obj = Me.SKIP_ADDING_SECURITYGROUPS
        dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", obj)
        obj = Me.EXISTINGSPOUSE
        dfi.SetValueIfNotNull("EXISTINGSPOUSE", obj)
        obj = Me.SPOUSEID
        dfi.SetValueIfNotNull("SPOUSEID", obj)
        obj = Me.SPOUSE_LASTNAME
        dfi.SetValueIfNotNull("SPOUSE_LASTNAME", obj)
        obj = Me.SPOUSE_FIRSTNAME
        dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", obj)
        obj = Me.SPOUSE_MIDDLENAME
        dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", obj)
        obj = Me.SPOUSE_TITLECODEID
        dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", obj)
        obj = Me.SPOUSE_SUFFIXCODEID
        dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", obj)
        obj = Me.SPOUSE_NICKNAME
        dfi.SetValueIfNotNull("SPOUSE_NICKNAME", obj)
        obj = Me.SPOUSE_MAIDENNAME
        dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", obj)
        ' The spouse birth date is sent as ToStorageString text, in the same way as BIRTHDATE.
        obj = Me.SPOUSE_BIRTHDATE.ToStorageString
        dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", obj)
        obj = Me.SPOUSE_GENDERCODE
        dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", obj)
        obj = Me.SPOUSE_RELATIONSHIPTYPECODEID
        dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", obj)
        obj = Me.SPOUSE_RECIPROCALTYPECODEID
        dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", obj)
        obj = Me.SPOUSE_STARTDATE
        dfi.SetValueIfNotNull("SPOUSE_STARTDATE", obj)
        obj = Me.COPYPRIMARYINFORMATION
        dfi.SetValueIfNotNull("COPYPRIMARYINFORMATION", obj)
        obj = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
        dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", obj)
        ' The match factors are plain Decimals, so they are always boxed as numbers, 100.0 when
        ' never changed.
        obj = Me.PRIMARYSOFTCREDITMATCHFACTOR
        dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", obj)
        obj = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
        dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", obj)
        obj = Me.RECIPROCALSOFTCREDITMATCHFACTOR
        dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", obj)
        obj = Me.EXISTINGORGANIZATION
        dfi.SetValueIfNotNull("EXISTINGORGANIZATION", obj)
        obj = Me.ORGANIZATIONID
        dfi.SetValueIfNotNull("ORGANIZATIONID", obj)
        obj = Me.ORGANIZATION_NAME
        dfi.SetValueIfNotNull("ORGANIZATION_NAME", obj)
        obj = Me.ORGANIZATION_ADDRESSTYPECODEID
        dfi.SetValueIfNotNull("ORGANIZATION_ADDRESSTYPECODEID", obj)
        obj = Me.ORGANIZATION_COUNTRYID
        dfi.SetValueIfNotNull("ORGANIZATION_COUNTRYID", obj)
        obj = Me.ORGANIZATION_ADDRESSBLOCK
        dfi.SetValueIfNotNull("ORGANIZATION_ADDRESSBLOCK", obj)
        obj = Me.ORGANIZATION_CITY
        dfi.SetValueIfNotNull("ORGANIZATION_CITY", obj)
        obj = Me.ORGANIZATION_STATEID
        dfi.SetValueIfNotNull("ORGANIZATION_STATEID", obj)
        obj = Me.ORGANIZATION_POSTCODE
        dfi.SetValueIfNotNull("ORGANIZATION_POSTCODE", obj)
        obj = Me.ORGANIZATION_DONOTMAIL
        dfi.SetValueIfNotNull("ORGANIZATION_DONOTMAIL", obj)
        obj = Me.ORGANIZATION_DONOTMAILREASONCODEID
        dfi.SetValueIfNotNull("ORGANIZATION_DONOTMAILREASONCODEID", obj)
        obj = Me.ORGANIZATION_PHONETYPECODEID
        dfi.SetValueIfNotNull("ORGANIZATION_PHONETYPECODEID", obj)
        obj = Me.ORGANIZATION_NUMBER
        dfi.SetValueIfNotNull("ORGANIZATION_NUMBER", obj)
        obj = Me.ORGANIZATION_RELATIONSHIPTYPECODEID
        dfi.SetValueIfNotNull("ORGANIZATION_RELATIONSHIPTYPECODEID", obj)
        obj = Me.ORGANIZATION_RECIPROCALTYPECODEID
        dfi.SetValueIfNotNull("ORGANIZATION_RECIPROCALTYPECODEID", obj)
        obj = Me.ORGANIZATION_STARTDATE
        dfi.SetValueIfNotNull("ORGANIZATION_STARTDATE", obj)
        obj = Me.ORGANIZATION_ENDDATE
        dfi.SetValueIfNotNull("ORGANIZATION_ENDDATE", obj)
        obj = Me.ISCONTACT
        dfi.SetValueIfNotNull("ISCONTACT", obj)
        obj = Me.CONTACTTYPECODEID
        dfi.SetValueIfNotNull("CONTACTTYPECODEID", obj)
        obj = Me.ISPRIMARYCONTACT
        dfi.SetValueIfNotNull("ISPRIMARYCONTACT", obj)
        obj = Me.POSITION
        dfi.SetValueIfNotNull("POSITION", obj)
        obj = Me.ISMATCHINGGIFTRELATIONSHIP
        dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", obj)
        obj = Me.RECIPROCALRECOGNITIONTYPECODEID
        dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", obj)
        obj = Me.PRIMARYRECOGNITIONTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", obj)
        obj = Me.ADDRESS_OMITFROMVALIDATION
        dfi.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", obj)
        obj = Me.ADDRESS_DPC
        dfi.SetValueIfNotNull("ADDRESS_DPC", obj)
        obj = Me.ADDRESS_CART
        dfi.SetValueIfNotNull("ADDRESS_CART", obj)
        obj = Me.ADDRESS_LOT
        dfi.SetValueIfNotNull("ADDRESS_LOT", obj)
        obj = Me.ADDRESS_COUNTYCODEID
        dfi.SetValueIfNotNull("ADDRESS_COUNTYCODEID", obj)
        obj = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID
        dfi.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", obj)
        obj = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE
        dfi.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", obj)
        obj = Me.ADDRESS_VALIDATIONMESSAGE
        dfi.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", obj)
        ' Boxes to Nothing only if set to an empty Nullable. Since it starts at 0, an untouched
        ' object sends 0.
        obj = Me.ADDRESS_CERTIFICATIONDATA
        dfi.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", obj)
        obj = Me.ORGANIZATION_OMITFROMVALIDATION
        dfi.SetValueIfNotNull("ORGANIZATION_OMITFROMVALIDATION", obj)
        obj = Me.ORGANIZATION_DPC
        dfi.SetValueIfNotNull("ORGANIZATION_DPC", obj)
        obj = Me.ORGANIZATION_CART
        dfi.SetValueIfNotNull("ORGANIZATION_CART", obj)
        obj = Me.ORGANIZATION_LOT
        dfi.SetValueIfNotNull("ORGANIZATION_LOT", obj)
        obj = Me.ORGANIZATION_COUNTYCODEID
        dfi.SetValueIfNotNull("ORGANIZATION_COUNTYCODEID", obj)
        obj = Me.ORGANIZATION_CONGRESSIONALDISTRICTCODEID
        dfi.SetValueIfNotNull("ORGANIZATION_CONGRESSIONALDISTRICTCODEID", obj)
        obj = Me.ORGANIZATION_LASTVALIDATIONATTEMPTDATE
        dfi.SetValueIfNotNull("ORGANIZATION_LASTVALIDATIONATTEMPTDATE", obj)
        obj = Me.ORGANIZATION_VALIDATIONMESSAGE
        dfi.SetValueIfNotNull("ORGANIZATION_VALIDATIONMESSAGE", obj)
        obj = Me.ORGANIZATION_CERTIFICATIONDATA
        dfi.SetValueIfNotNull("ORGANIZATION_CERTIFICATIONDATA", obj)
        obj = Me.ISSPOUSERELATIONSHIP
        dfi.SetValueIfNotNull("ISSPOUSERELATIONSHIP", obj)
        obj = Me.HOUSEHOLDCOPYPRIMARYCONTACTINFO
        dfi.SetValueIfNotNull("HOUSEHOLDCOPYPRIMARYCONTACTINFO", obj)
        obj = Me.JOBCATEGORYCODEID
        dfi.SetValueIfNotNull("JOBCATEGORYCODEID", obj)
        obj = Me.CAREERLEVELCODEID
        dfi.SetValueIfNotNull("CAREERLEVELCODEID", obj)
        obj = Me.ADDRESS_INFOSOURCECODEID
        dfi.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", obj)
        obj = Me.ORGANIZATION_INFOSOURCECODEID
        dfi.SetValueIfNotNull("ORGANIZATION_INFOSOURCECODEID", obj)
        obj = Me.TITLE2CODEID
        dfi.SetValueIfNotNull("TITLE2CODEID", obj)
        obj = Me.SUFFIX2CODEID
        dfi.SetValueIfNotNull("SUFFIX2CODEID", obj)
        obj = Me.SPOUSE_TITLE2CODEID
        dfi.SetValueIfNotNull("SPOUSE_TITLE2CODEID", obj)
        obj = Me.SPOUSE_SUFFIX2CODEID
        dfi.SetValueIfNotNull("SPOUSE_SUFFIX2CODEID", obj)
        obj = Me.SKIP_ADDING_SITES
        dfi.SetValueIfNotNull("SKIP_ADDING_SITES", obj)

        Return dfi
    End Function

    ''' <summary>
    ''' Public entry for loading an already parsed item. It forwards to SetValues, so a Nothing item
    ''' is ignored and absent keys keep their current values.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub

#Region "DataList Child Classes"

    ''' <summary>
    ''' Row type for VALIDATIONCOUNTRIES, filled from each list row in the outer SetValues. Both
    ''' fields are Nullable and start empty.
    ''' </summary>
    Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM

        Public Property COUNTRYID As System.Nullable(Of System.Guid)

        Public Property BROWSABLE As System.Nullable(Of System.Boolean)

#Region "Setters"

        ''' <summary>
        ''' Unlike the outer SetValues, this has no Nothing check, so dfi must be a real item. Each
        ''' key is assigned only when the try call returns True.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataForms.DataFormItem)
            Dim obj As Object = Nothing
            Dim dfv As DataForms.DataFormFieldValue = Nothing
            Dim _bValue As System.Boolean = Nothing
            Dim gValue As System.Guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("COUNTRYID", gValue) Then
                Me.COUNTRYID = gValue
            End If
            _bValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BROWSABLE", _bValue) Then
                Me.BROWSABLE = _bValue
            End If

        End Sub

        ''' <summary>
        ''' Writes the two row fields under the same keys SetValues reads. An unset field boxes to
        ''' Nothing.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataForms.DataFormItem
            Dim dfi As DataForms.DataFormItem = New DataForms.DataFormItem()
            Dim obj As Object = Nothing

            obj = Me.COUNTRYID
            dfi.SetValueIfNotNull("COUNTRYID", obj)
            obj = Me.BROWSABLE
            dfi.SetValueIfNotNull("BROWSABLE", obj)

            Return dfi
        End Function

#End Region

    End Class

    ''' <summary>
    ''' Row type for ZIPLOOKUPCOUNTRIES, filled from each list row in the outer SetValues. It pairs
    ''' a Nullable country ID with its name text.
    ''' </summary>
    Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM

        Public Property COUNTRYID As System.Nullable(Of System.Guid)

        Public Property COUNTRYNAME As System.String

#Region "Setters"

        ''' <summary>
        ''' Like the other row type, this has no Nothing check, so dfi must be a real item.
        ''' COUNTRYID and COUNTRYNAME are read independently.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataForms.DataFormItem)
            Dim obj As Object = Nothing
            Dim dfv As DataForms.DataFormFieldValue = Nothing
            Dim sValue As System.String = Nothing
            Dim gValue As System.Guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("COUNTRYID", gValue) Then
                Me.COUNTRYID = gValue
            End If
            sValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", sValue) Then
                Me.COUNTRYNAME = sValue
            End If
            Dim dt As Nullable(Of Date) = Nothing
        End Sub

        ''' <summary>
        ''' Writes COUNTRYID and COUNTRYNAME under the keys SetValues reads. An empty ID or a
        ''' Nothing name is passed as Nothing.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataForms.DataFormItem
            Dim dfi As DataForms.DataFormItem = New DataForms.DataFormItem()
            Dim obj As Object = Nothing

            obj = Me.COUNTRYID
            dfi.SetValueIfNotNull("COUNTRYID", obj)
            obj = Me.COUNTRYNAME
            dfi.SetValueIfNotNull("COUNTRYNAME", obj)

            Return dfi
        End Function

#End Region

    End Class

#End Region

End Class
End Namespace
