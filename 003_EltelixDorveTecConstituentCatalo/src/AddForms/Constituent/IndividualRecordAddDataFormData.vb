#If ELEVATEADVANCED Then
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Namespace AddForms.Constituent

    ''' <summary>
    ''' Holds the values of the individual add form. SetValues fills it from a DataFormItem, and
    ''' BuildDataFormItemForSave turns it back into one. Both sides use the same key strings, so
    ''' renaming a key in one place and not the other drops that field from the round trip. A field
    ''' whose key is absent on load keeps the default declared below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualRecordAddDataFormData
        Inherits AddFormData

        ''' <summary>
        ''' The numbers matter. SetValues reads the stored gender as a Byte and assigns it straight
        ''' to this enum, so Unknown, Male and Female must stay 0, 1 and 2.
        ''' </summary>
        Public Enum GENDERCODEVALUES
            ''' <summary>
            ''' Unknown is 0, which is also the default value of any GENDERCODEVALUES variable. A
            ''' GENDERCODE that is never assigned therefore reads as Unknown even without its
            ''' initializer.
            ''' </summary>
            Unknown = 0
            ''' <summary>
            ''' A stored Byte 1 read by SetValues becomes Male. On save the member is boxed as the
            ''' enum itself, whose underlying number is still 1.
            ''' </summary>
            Male = 1
            Female = 2
        End Enum

        ''' <summary>
        ''' Separate from GENDERCODEVALUES but with the same numbers, for the same reason:
        ''' SPOUSE_GENDERCODE is also loaded as a Byte.
        ''' </summary>
        Public Enum SPOUSE_GENDERCODEVALUES
            ''' <summary>
            ''' As in GENDERCODEVALUES, 0 is this enum's default value. The spouse gender reads
            ''' Unknown until a load or a caller sets it.
            ''' </summary>
            Unknown = 0
            Male = 1
            Female = 2
        End Enum

        ''' <summary>
        ''' String fields have no initializer, so they start as Nothing. A load changes one only
        ''' when its key reads successfully. A string that is never loaded or set therefore reaches
        ''' BuildDataFormItemForSave as Nothing.
        ''' </summary>
        Dim _LASTNAME As String
        Dim _FIRSTNAME As String
        Dim _MIDDLENAME As String
        ''' <summary>
        ''' Nullable Guid fields start with no value. SetValues reads them through a plain Guid
        ''' temp, so after a successful read they always hold a Guid. Only a caller setting Nothing
        ''' returns them to no value.
        ''' </summary>
        Dim _TITLECODEID As Nullable(Of Guid)
        Dim _SUFFIXCODEID As Nullable(Of Guid)
        Dim _NICKNAME As String
        Dim _MAIDENNAME As String
        ''' <summary>
        ''' BIRTHDATE keeps this starting value when the item has no birth date, or has Nothing or
        ''' DBNull for it. It is still sent on save through ToStorageString.
        ''' </summary>
        Dim _BIRTHDATE As FuzzyDate = "00000000"
        ''' <summary>
        ''' An enum field is never Nothing, so a save always sends a gender. When nothing was set,
        ''' that gender is Unknown.
        ''' </summary>
        Dim _GENDERCODE As GENDERCODEVALUES = GENDERCODEVALUES.Unknown
        Dim _MARITALSTATUSCODEID As Nullable(Of Guid)
        ''' <summary>
        ''' The ADDRESS_ group (type, country, block, city, state, post code, mailing flag and
        ''' reason) has a parallel ORGANIZATION_ group with the same types. The two groups use
        ''' separate keys and separate fields, so changing one never touches the other.
        ''' </summary>
        Dim _ADDRESS_ADDRESSTYPECODEID As Nullable(Of Guid)
        Dim _ADDRESS_COUNTRYID As Nullable(Of Guid)
        ''' <summary>
        ''' Held as one string. Nothing in this class splits it into lines or checks it against
        ''' ADDRESS_CITY, ADDRESS_STATEID or ADDRESS_POSTCODE.
        ''' </summary>
        Dim _ADDRESS_ADDRESSBLOCK As String
        Dim _ADDRESS_CITY As String
        Dim _ADDRESS_STATEID As Nullable(Of Guid)
        ''' <summary>
        ''' Unlike the other strings, this one is loaded from the raw field value through CStr.
        ''' After a load it may therefore hold the string form of a value that was not a string in
        ''' the item.
        ''' </summary>
        Dim _ADDRESS_POSTCODE As String
        ''' <summary>
        ''' Flags that start as False or True are sent on save even when no caller set them. Only a
        ''' flag that a caller sets to Nothing holds no value.
        ''' </summary>
        Dim _ADDRESS_DONOTMAIL As Nullable(Of Boolean) = False
        Dim _ADDRESS_DONOTMAILREASONCODEID As Nullable(Of Guid)
        ''' <summary>
        ''' PHONE_ and PHONE2_ are two independent type and number pairs. Nothing here links a
        ''' number to its type or requires both halves of a pair to be set.
        ''' </summary>
        Dim _PHONE_PHONETYPECODEID As Nullable(Of Guid)
        Dim _PHONE_NUMBER As String
        Dim _PHONE2_PHONETYPECODEID As Nullable(Of Guid)
        Dim _PHONE2_NUMBER As String
        Dim _EMAILADDRESS_EMAILADDRESSTYPECODEID As Nullable(Of Guid)
        ''' <summary>
        ''' Stored exactly as given. No format check is made on load, on set or on save.
        ''' </summary>
        Dim _EMAILADDRESS_EMAILADDRESS As String
        Dim _SKIP_ADDING_SECURITYGROUPS As Nullable(Of Boolean) = False
        ''' <summary>
        ''' Nothing in this class ties EXISTINGSPOUSE to SPOUSEID or to the SPOUSE_ name fields. All
        ''' of them are loaded and saved independently, whatever this flag holds.
        ''' </summary>
        Dim _EXISTINGSPOUSE As Nullable(Of Boolean) = False
        Dim _SPOUSEID As Nullable(Of Guid)
        ''' <summary>
        ''' The SPOUSE_ name, title, suffix, birth date and gender fields mirror the person's own
        ''' fields one to one. Each has its own key with the SPOUSE_ prefix.
        ''' </summary>
        Dim _SPOUSE_LASTNAME As String
        Dim _SPOUSE_FIRSTNAME As String
        Dim _SPOUSE_MIDDLENAME As String
        Dim _SPOUSE_TITLECODEID As Nullable(Of Guid)
        Dim _SPOUSE_SUFFIXCODEID As Nullable(Of Guid)
        Dim _SPOUSE_NICKNAME As String
        Dim _SPOUSE_MAIDENNAME As String
        ''' <summary>
        ''' Same rule as BIRTHDATE: this value stays in place unless a load finds a usable spouse
        ''' birth date.
        ''' </summary>
        Dim _SPOUSE_BIRTHDATE As FuzzyDate = "00000000"
        ''' <summary>
        ''' The spouse gender uses SPOUSE_GENDERCODEVALUES, a separate enum type from
        ''' GENDERCODEVALUES. A value copied between the two gender fields travels by its number, so
        ''' Male stays Male only while both enums keep the same numbering.
        ''' </summary>
        Dim _SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES = SPOUSE_GENDERCODEVALUES.Unknown
        Dim _SPOUSE_RELATIONSHIPTYPECODEID As Nullable(Of Guid)
        Dim _SPOUSE_RECIPROCALTYPECODEID As Nullable(Of Guid)
        ''' <summary>
        ''' Date fields are loaded through dtTemp, a nullable DateTime, unlike the plain Guid and
        ''' Boolean temps. The temp's type alone therefore does not guarantee that the property has
        ''' a value after a successful read.
        ''' </summary>
        Dim _SPOUSE_STARTDATE As Nullable(Of DateTime)
        ''' <summary>
        ''' Starts as True, unlike most flags here. It stays True after a load whose item lacks this
        ''' key.
        ''' </summary>
        Dim _COPYPRIMARYINFORMATION As Nullable(Of Boolean) = True
        ''' <summary>
        ''' The primary and reciprocal soft-credit settings come in pairs: an EXISTS flag that
        ''' starts False and a match factor that starts at 100. This class never checks a flag
        ''' against its factor.
        ''' </summary>
        Dim _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = False
        ''' <summary>
        ''' Plain Decimal, not nullable, so it always has a value to save: 100 unless changed. A
        ''' load that finds Nothing or DBNull keeps 100.
        ''' </summary>
        Dim _PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
        Dim _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = False
        ''' <summary>
        ''' Same rules as PRIMARYSOFTCREDITMATCHFACTOR: never Nothing, and 100 until a load or
        ''' caller changes it.
        ''' </summary>
        Dim _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
        ''' <summary>
        ''' As with EXISTINGSPOUSE, nothing here checks this flag against ORGANIZATIONID or the
        ''' ORGANIZATION_ fields. All of them are carried through load and save regardless of its
        ''' value.
        ''' </summary>
        Dim _EXISTINGORGANIZATION As Nullable(Of Boolean) = False
        Dim _ORGANIZATIONID As Nullable(Of Guid)
        Dim _ORGANIZATION_NAME As String
        Dim _ORGANIZATION_ADDRESSTYPECODEID As Nullable(Of Guid)
        Dim _ORGANIZATION_COUNTRYID As Nullable(Of Guid)
        Dim _ORGANIZATION_ADDRESSBLOCK As String
        Dim _ORGANIZATION_CITY As String
        Dim _ORGANIZATION_STATEID As Nullable(Of Guid)
        Dim _ORGANIZATION_POSTCODE As String
        Dim _ORGANIZATION_DONOTMAIL As Nullable(Of Boolean) = False
        Dim _ORGANIZATION_DONOTMAILREASONCODEID As Nullable(Of Guid)
        Dim _ORGANIZATION_PHONETYPECODEID As Nullable(Of Guid)
        ''' <summary>
        ''' The organization has a single phone type and number pair, unlike the person, who has
        ''' PHONE_ and PHONE2_.
        ''' </summary>
        Dim _ORGANIZATION_NUMBER As String
        Dim _ORGANIZATION_RELATIONSHIPTYPECODEID As Nullable(Of Guid)
        Dim _ORGANIZATION_RECIPROCALTYPECODEID As Nullable(Of Guid)
        ''' <summary>
        ''' The start and end dates are stored independently. Nothing in this class checks that the
        ''' end date comes after the start date, or that a start date exists when an end date does.
        ''' </summary>
        Dim _ORGANIZATION_STARTDATE As Nullable(Of DateTime)
        Dim _ORGANIZATION_ENDDATE As Nullable(Of DateTime)
        ''' <summary>
        ''' ISCONTACT, CONTACTTYPECODEID, ISPRIMARYCONTACT and POSITION are kept as separate values.
        ''' No code here clears the contact type or position when ISCONTACT is False.
        ''' </summary>
        Dim _ISCONTACT As Nullable(Of Boolean) = False
        Dim _CONTACTTYPECODEID As Nullable(Of Guid)
        Dim _ISPRIMARYCONTACT As Nullable(Of Boolean) = False
        Dim _POSITION As String
        Dim _ISMATCHINGGIFTRELATIONSHIP As Nullable(Of Boolean) = False
        ''' <summary>
        ''' Recognition type IDs come in a reciprocal and primary pair, like the soft-credit
        ''' settings, but they start with no value instead of a default.
        ''' </summary>
        Dim _RECIPROCALRECOGNITIONTYPECODEID As Nullable(Of Guid)
        Dim _PRIMARYRECOGNITIONTYPECODEID As Nullable(Of Guid)
        ''' <summary>
        ''' The validation group (omit flag, DPC, CART, LOT, county and district IDs, last attempt
        ''' date, message and certification data) is repeated with the ORGANIZATION_ prefix further
        ''' down, with the same types and defaults.
        ''' </summary>
        Dim _ADDRESS_OMITFROMVALIDATION As Nullable(Of Boolean) = False
        Dim _ADDRESS_DPC As String
        Dim _ADDRESS_CART As String
        Dim _ADDRESS_LOT As String
        Dim _ADDRESS_COUNTYCODEID As Nullable(Of Guid)
        Dim _ADDRESS_CONGRESSIONALDISTRICTCODEID As Nullable(Of Guid)
        Dim _ADDRESS_LASTVALIDATIONATTEMPTDATE As Nullable(Of DateTime)
        Dim _ADDRESS_VALIDATIONMESSAGE As String
        ''' <summary>
        ''' Starts at 0, so 0 is what a save sends until a load or caller replaces it. Setting
        ''' Nothing is the only way to leave it without a value.
        ''' </summary>
        Dim _ADDRESS_CERTIFICATIONDATA As Nullable(Of Integer) = 0
        Dim _ORGANIZATION_OMITFROMVALIDATION As Nullable(Of Boolean) = False
        Dim _ORGANIZATION_DPC As String
        Dim _ORGANIZATION_CART As String
        Dim _ORGANIZATION_LOT As String
        Dim _ORGANIZATION_COUNTYCODEID As Nullable(Of Guid)
        Dim _ORGANIZATION_CONGRESSIONALDISTRICTCODEID As Nullable(Of Guid)
        Dim _ORGANIZATION_LASTVALIDATIONATTEMPTDATE As Nullable(Of DateTime)
        Dim _ORGANIZATION_VALIDATIONMESSAGE As String
        ''' <summary>
        ''' Same default and rule as ADDRESS_CERTIFICATIONDATA.
        ''' </summary>
        Dim _ORGANIZATION_CERTIFICATIONDATA As Nullable(Of Integer) = 0
        ''' <summary>
        ''' Public fields with no initializer. They stay Nothing until a load finds the matching
        ''' collection key, and BuildDataFormItemForSave never writes them, so their rows do not go
        ''' back on save.
        ''' </summary>
        Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
        ''' <summary>
        ''' Both are public arrays, so a caller gets the very array that SetValues stored. Changing
        ''' one of its elements changes the row this object holds.
        ''' </summary>
        Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
        ''' <summary>
        ''' Starts as True, like COPYPRIMARYINFORMATION. It keeps True when the loaded item has no
        ''' ISSPOUSERELATIONSHIP key.
        ''' </summary>
        Dim _ISSPOUSERELATIONSHIP As Nullable(Of Boolean) = True
        ''' <summary>
        ''' Starts False, unlike COPYPRIMARYINFORMATION and ISSPOUSERELATIONSHIP, which start True.
        ''' A save sends False for it unless a load or caller changed it.
        ''' </summary>
        Dim _HOUSEHOLDCOPYPRIMARYCONTACTINFO As Nullable(Of Boolean) = False
        Dim _JOBCATEGORYCODEID As Nullable(Of Guid)
        Dim _CAREERLEVELCODEID As Nullable(Of Guid)
        Dim _ADDRESS_INFOSOURCECODEID As Nullable(Of Guid)
        Dim _ORGANIZATION_INFOSOURCECODEID As Nullable(Of Guid)
        ''' <summary>
        ''' The second title and suffix IDs sit beside TITLECODEID and SUFFIXCODEID under their own
        ''' keys. The spouse has the matching SPOUSE_TITLE2CODEID and SPOUSE_SUFFIX2CODEID.
        ''' </summary>
        Dim _TITLE2CODEID As Nullable(Of Guid)
        Dim _SUFFIX2CODEID As Nullable(Of Guid)
        Dim _SPOUSE_TITLE2CODEID As Nullable(Of Guid)
        Dim _SPOUSE_SUFFIX2CODEID As Nullable(Of Guid)
        ''' <summary>
        ''' This is the last key SetValues reads and the last one BuildDataFormItemForSave writes.
        ''' None of the reads depends on another field's value, so where a key sits in that order
        ''' does not change what it loads.
        ''' </summary>
        Dim _SKIP_ADDING_SITES As Nullable(Of Boolean) = False

        ''' <summary>
        ''' Leaves every field at its declared default.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' A Nothing reply, or a reply without a DataFormItem, leaves all defaults in place instead
        ''' of failing.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            ' AndAlso short-circuits, so reply.DataFormItem is read only when reply is not
            ' Nothing. A plain And would evaluate both sides and fail on a Nothing reply.
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                ' The field initializers have already run by the time this constructor body
                ' executes. SetValues therefore merges the item into the declared defaults.
                SetValues(reply.DataFormItem)
            End If
        End Sub


        ''' <summary>
        ''' SetValues returns at once for Nothing, so a Nothing item gives the same object as New().
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' The declared defaults are in place before this call, so keys missing from dfi keep
            ' them. For example, an item without PRIMARYSOFTCREDITMATCHFACTOR leaves that factor
            ' at 100.
            SetValues(dfi)
        End Sub

        ''' <summary>
        ''' This binds to the SetValuesFromDataFormItem overload that takes a String. The override
        ''' near the end of this class takes a DataFormItem.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            ' As in the other constructors, the field defaults are already set when this call
            ' runs, so the XML only overwrites what it supplies.
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Each property here passes straight through to its backing field, with no validation or
        ''' trimming. An empty string and Nothing are both stored as given and both reach
        ''' BuildDataFormItemForSave unchanged.
        ''' </summary>
        Public Property LASTNAME() As String
            Get
                Return _LASTNAME
            End Get
            Set(ByVal value As String)
                _LASTNAME = value
            End Set
        End Property

        Public Property FIRSTNAME() As String
            Get
                Return _FIRSTNAME
            End Get
            Set(ByVal value As String)
                _FIRSTNAME = value
            End Set
        End Property

        Public Property MIDDLENAME() As String
            Get
                Return _MIDDLENAME
            End Get
            Set(ByVal value As String)
                _MIDDLENAME = value
            End Set
        End Property

        ''' <summary>
        ''' Setting Nothing clears the value. On save a Nullable with no value is boxed as Nothing
        ''' before it reaches SetValueIfNotNull.
        ''' </summary>
        Public Property TITLECODEID() As Nullable(Of Guid)
            Get
                Return _TITLECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _TITLECODEID = value
            End Set
        End Property

        Public Property SUFFIXCODEID() As Nullable(Of Guid)
            Get
                Return _SUFFIXCODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SUFFIXCODEID = value
            End Set
        End Property

        Public Property NICKNAME() As String
            Get
                Return _NICKNAME
            End Get
            Set(ByVal value As String)
                _NICKNAME = value
            End Set
        End Property

        Public Property MAIDENNAME() As String
            Get
                Return _MAIDENNAME
            End Get
            Set(ByVal value As String)
                _MAIDENNAME = value
            End Set
        End Property

        ''' <summary>
        ''' The FuzzyDate is stored as given. BuildDataFormItemForSave converts it with
        ''' ToStorageString only when an item is built.
        ''' </summary>
        Public Property BIRTHDATE() As FuzzyDate
            Get
                Return _BIRTHDATE
            End Get
            Set(ByVal value As FuzzyDate)
                _BIRTHDATE = value
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts any GENDERCODEVALUES value, including numbers outside the three named
        ''' members. Nothing here checks the range.
        ''' </summary>
        Public Property GENDERCODE() As GENDERCODEVALUES
            Get
                Return _GENDERCODE
            End Get
            Set(ByVal value As GENDERCODEVALUES)
                _GENDERCODE = value
            End Set
        End Property

        Public Property MARITALSTATUSCODEID() As Nullable(Of Guid)
            Get
                Return _MARITALSTATUSCODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _MARITALSTATUSCODEID = value
            End Set
        End Property

        Public Property ADDRESS_ADDRESSTYPECODEID() As Nullable(Of Guid)
            Get
                Return _ADDRESS_ADDRESSTYPECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ADDRESS_ADDRESSTYPECODEID = value
            End Set
        End Property

        Public Property ADDRESS_COUNTRYID() As Nullable(Of Guid)
            Get
                Return _ADDRESS_COUNTRYID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ADDRESS_COUNTRYID = value
            End Set
        End Property

        Public Property ADDRESS_ADDRESSBLOCK() As String
            Get
                Return _ADDRESS_ADDRESSBLOCK
            End Get
            Set(ByVal value As String)
                _ADDRESS_ADDRESSBLOCK = value
            End Set
        End Property

        Public Property ADDRESS_CITY() As String
            Get
                Return _ADDRESS_CITY
            End Get
            Set(ByVal value As String)
                _ADDRESS_CITY = value
            End Set
        End Property

        Public Property ADDRESS_STATEID() As Nullable(Of Guid)
            Get
                Return _ADDRESS_STATEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ADDRESS_STATEID = value
            End Set
        End Property

        ''' <summary>
        ''' The setter does no conversion. Only SetValues applies CStr, so a string set by a caller
        ''' is kept exactly as given, spaces included.
        ''' </summary>
        Public Property ADDRESS_POSTCODE() As String
            Get
                Return _ADDRESS_POSTCODE
            End Get
            Set(ByVal value As String)
                _ADDRESS_POSTCODE = value
            End Set
        End Property

        ''' <summary>
        ''' The flag has three states: True, False (the default) or no value after a caller sets
        ''' Nothing. SetValues can only write True or False here, because it reads through a plain
        ''' Boolean temp.
        ''' </summary>
        Public Property ADDRESS_DONOTMAIL() As Nullable(Of Boolean)
            Get
                Return _ADDRESS_DONOTMAIL
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ADDRESS_DONOTMAIL = value
            End Set
        End Property

        ''' <summary>
        ''' The reason is kept independently of ADDRESS_DONOTMAIL. It stays set even if the flag is
        ''' later changed to False.
        ''' </summary>
        Public Property ADDRESS_DONOTMAILREASONCODEID() As Nullable(Of Guid)
            Get
                Return _ADDRESS_DONOTMAILREASONCODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ADDRESS_DONOTMAILREASONCODEID = value
            End Set
        End Property

        Public Property PHONE_PHONETYPECODEID() As Nullable(Of Guid)
            Get
                Return _PHONE_PHONETYPECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _PHONE_PHONETYPECODEID = value
            End Set
        End Property

        Public Property PHONE_NUMBER() As String
            Get
                Return _PHONE_NUMBER
            End Get
            Set(ByVal value As String)
                _PHONE_NUMBER = value
            End Set
        End Property

        Public Property PHONE2_PHONETYPECODEID() As Nullable(Of Guid)
            Get
                Return _PHONE2_PHONETYPECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _PHONE2_PHONETYPECODEID = value
            End Set
        End Property

        Public Property PHONE2_NUMBER() As String
            Get
                Return _PHONE2_NUMBER
            End Get
            Set(ByVal value As String)
                _PHONE2_NUMBER = value
            End Set
        End Property

        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As Nullable(Of Guid)
            Get
                Return _EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property

        Public Property EMAILADDRESS_EMAILADDRESS() As String
            Get
                Return _EMAILADDRESS_EMAILADDRESS
            End Get
            Set(ByVal value As String)
                _EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property

        Public Property SKIP_ADDING_SECURITYGROUPS() As Nullable(Of Boolean)
            Get
                Return _SKIP_ADDING_SECURITYGROUPS
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _SKIP_ADDING_SECURITYGROUPS = value
            End Set
        End Property

        Public Property EXISTINGSPOUSE() As Nullable(Of Boolean)
            Get
                Return _EXISTINGSPOUSE
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _EXISTINGSPOUSE = value
            End Set
        End Property

        Public Property SPOUSEID() As Nullable(Of Guid)
            Get
                Return _SPOUSEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SPOUSEID = value
            End Set
        End Property

        Public Property SPOUSE_LASTNAME() As String
            Get
                Return _SPOUSE_LASTNAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_LASTNAME = value
            End Set
        End Property

        Public Property SPOUSE_FIRSTNAME() As String
            Get
                Return _SPOUSE_FIRSTNAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_FIRSTNAME = value
            End Set
        End Property

        Public Property SPOUSE_MIDDLENAME() As String
            Get
                Return _SPOUSE_MIDDLENAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_MIDDLENAME = value
            End Set
        End Property

        Public Property SPOUSE_TITLECODEID() As Nullable(Of Guid)
            Get
                Return _SPOUSE_TITLECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SPOUSE_TITLECODEID = value
            End Set
        End Property

        Public Property SPOUSE_SUFFIXCODEID() As Nullable(Of Guid)
            Get
                Return _SPOUSE_SUFFIXCODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SPOUSE_SUFFIXCODEID = value
            End Set
        End Property

        Public Property SPOUSE_NICKNAME() As String
            Get
                Return _SPOUSE_NICKNAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_NICKNAME = value
            End Set
        End Property

        Public Property SPOUSE_MAIDENNAME() As String
            Get
                Return _SPOUSE_MAIDENNAME
            End Get
            Set(ByVal value As String)
                _SPOUSE_MAIDENNAME = value
            End Set
        End Property

        Public Property SPOUSE_BIRTHDATE() As FuzzyDate
            Get
                Return _SPOUSE_BIRTHDATE
            End Get
            Set(ByVal value As FuzzyDate)
                _SPOUSE_BIRTHDATE = value
            End Set
        End Property

        ''' <summary>
        ''' No range check here either; any SPOUSE_GENDERCODEVALUES number is stored as given.
        ''' </summary>
        Public Property SPOUSE_GENDERCODE() As SPOUSE_GENDERCODEVALUES
            Get
                Return _SPOUSE_GENDERCODE
            End Get
            Set(ByVal value As SPOUSE_GENDERCODEVALUES)
                _SPOUSE_GENDERCODE = value
            End Set
        End Property

        Public Property SPOUSE_RELATIONSHIPTYPECODEID() As Nullable(Of Guid)
            Get
                Return _SPOUSE_RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SPOUSE_RELATIONSHIPTYPECODEID = value
            End Set
        End Property

        Public Property SPOUSE_RECIPROCALTYPECODEID() As Nullable(Of Guid)
            Get
                Return _SPOUSE_RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SPOUSE_RECIPROCALTYPECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Holds no value until a load or caller sets one. With no value, the Object temp in
        ''' BuildDataFormItemForSave is Nothing for this key.
        ''' </summary>
        Public Property SPOUSE_STARTDATE() As Nullable(Of DateTime)
            Get
                Return _SPOUSE_STARTDATE
            End Get
            Set(ByVal value As Nullable(Of DateTime))
                _SPOUSE_STARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' The default is True. A load that reads False for this key replaces it, so the default
        ''' survives only when the key is absent or cannot be read.
        ''' </summary>
        Public Property COPYPRIMARYINFORMATION() As Nullable(Of Boolean)
            Get
                Return _COPYPRIMARYINFORMATION
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _COPYPRIMARYINFORMATION = value
            End Set
        End Property

        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As Nullable(Of Boolean)
            Get
                Return _PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property

        ''' <summary>
        ''' Non-nullable, so unlike the flags and IDs it can never hold Nothing when it is saved.
        ''' </summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return _PRIMARYSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                _PRIMARYSOFTCREDITMATCHFACTOR = value
            End Set
        End Property

        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As Nullable(Of Boolean)
            Get
                Return _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property

        ''' <summary>
        ''' Any Decimal is accepted, including negatives or values above 100. No range is enforced
        ''' by this setter or by SetValues.
        ''' </summary>
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return _RECIPROCALSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                _RECIPROCALSOFTCREDITMATCHFACTOR = value
            End Set
        End Property

        Public Property EXISTINGORGANIZATION() As Nullable(Of Boolean)
            Get
                Return _EXISTINGORGANIZATION
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _EXISTINGORGANIZATION = value
            End Set
        End Property

        Public Property ORGANIZATIONID() As Nullable(Of Guid)
            Get
                Return _ORGANIZATIONID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ORGANIZATIONID = value
            End Set
        End Property

        Public Property ORGANIZATION_NAME() As String
            Get
                Return _ORGANIZATION_NAME
            End Get
            Set(ByVal value As String)
                _ORGANIZATION_NAME = value
            End Set
        End Property

        Public Property ORGANIZATION_ADDRESSTYPECODEID() As Nullable(Of Guid)
            Get
                Return _ORGANIZATION_ADDRESSTYPECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ORGANIZATION_ADDRESSTYPECODEID = value
            End Set
        End Property

        Public Property ORGANIZATION_COUNTRYID() As Nullable(Of Guid)
            Get
                Return _ORGANIZATION_COUNTRYID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ORGANIZATION_COUNTRYID = value
            End Set
        End Property

        Public Property ORGANIZATION_ADDRESSBLOCK() As String
            Get
                Return _ORGANIZATION_ADDRESSBLOCK
            End Get
            Set(ByVal value As String)
                _ORGANIZATION_ADDRESSBLOCK = value
            End Set
        End Property

        Public Property ORGANIZATION_CITY() As String
            Get
                Return _ORGANIZATION_CITY
            End Get
            Set(ByVal value As String)
                _ORGANIZATION_CITY = value
            End Set
        End Property

        Public Property ORGANIZATION_STATEID() As Nullable(Of Guid)
            Get
                Return _ORGANIZATION_STATEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ORGANIZATION_STATEID = value
            End Set
        End Property

        ''' <summary>
        ''' Works the same way as ADDRESS_POSTCODE. The setter stores the string unchanged, and CStr
        ''' is applied only on load.
        ''' </summary>
        Public Property ORGANIZATION_POSTCODE() As String
            Get
                Return _ORGANIZATION_POSTCODE
            End Get
            Set(ByVal value As String)
                _ORGANIZATION_POSTCODE = value
            End Set
        End Property

        Public Property ORGANIZATION_DONOTMAIL() As Nullable(Of Boolean)
            Get
                Return _ORGANIZATION_DONOTMAIL
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ORGANIZATION_DONOTMAIL = value
            End Set
        End Property

        Public Property ORGANIZATION_DONOTMAILREASONCODEID() As Nullable(Of Guid)
            Get
                Return _ORGANIZATION_DONOTMAILREASONCODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ORGANIZATION_DONOTMAILREASONCODEID = value
            End Set
        End Property

        Public Property ORGANIZATION_PHONETYPECODEID() As Nullable(Of Guid)
            Get
                Return _ORGANIZATION_PHONETYPECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ORGANIZATION_PHONETYPECODEID = value
            End Set
        End Property

        Public Property ORGANIZATION_NUMBER() As String
            Get
                Return _ORGANIZATION_NUMBER
            End Get
            Set(ByVal value As String)
                _ORGANIZATION_NUMBER = value
            End Set
        End Property

        Public Property ORGANIZATION_RELATIONSHIPTYPECODEID() As Nullable(Of Guid)
            Get
                Return _ORGANIZATION_RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ORGANIZATION_RELATIONSHIPTYPECODEID = value
            End Set
        End Property

        Public Property ORGANIZATION_RECIPROCALTYPECODEID() As Nullable(Of Guid)
            Get
                Return _ORGANIZATION_RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ORGANIZATION_RECIPROCALTYPECODEID = value
            End Set
        End Property

        Public Property ORGANIZATION_STARTDATE() As Nullable(Of DateTime)
            Get
                Return _ORGANIZATION_STARTDATE
            End Get
            Set(ByVal value As Nullable(Of DateTime))
                _ORGANIZATION_STARTDATE = value
            End Set
        End Property

        Public Property ORGANIZATION_ENDDATE() As Nullable(Of DateTime)
            Get
                Return _ORGANIZATION_ENDDATE
            End Get
            Set(ByVal value As Nullable(Of DateTime))
                _ORGANIZATION_ENDDATE = value
            End Set
        End Property

        Public Property ISCONTACT() As Nullable(Of Boolean)
            Get
                Return _ISCONTACT
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISCONTACT = value
            End Set
        End Property

        Public Property CONTACTTYPECODEID() As Nullable(Of Guid)
            Get
                Return _CONTACTTYPECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _CONTACTTYPECODEID = value
            End Set
        End Property

        Public Property ISPRIMARYCONTACT() As Nullable(Of Boolean)
            Get
                Return _ISPRIMARYCONTACT
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISPRIMARYCONTACT = value
            End Set
        End Property

        ''' <summary>
        ''' The brackets only escape the identifier. The key used on load and save is the plain
        ''' string "POSITION".
        ''' </summary>
        Public Property [POSITION]() As String
            Get
                Return _POSITION
            End Get
            Set(ByVal value As String)
                _POSITION = value
            End Set
        End Property

        Public Property ISMATCHINGGIFTRELATIONSHIP() As Nullable(Of Boolean)
            Get
                Return _ISMATCHINGGIFTRELATIONSHIP
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISMATCHINGGIFTRELATIONSHIP = value
            End Set
        End Property

        Public Property RECIPROCALRECOGNITIONTYPECODEID() As Nullable(Of Guid)
            Get
                Return _RECIPROCALRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _RECIPROCALRECOGNITIONTYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYRECOGNITIONTYPECODEID() As Nullable(Of Guid)
            Get
                Return _PRIMARYRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _PRIMARYRECOGNITIONTYPECODEID = value
            End Set
        End Property

        Public Property ADDRESS_OMITFROMVALIDATION() As Nullable(Of Boolean)
            Get
                Return _ADDRESS_OMITFROMVALIDATION
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ADDRESS_OMITFROMVALIDATION = value
            End Set
        End Property

        Public Property ADDRESS_DPC() As String
            Get
                Return _ADDRESS_DPC
            End Get
            Set(ByVal value As String)
                _ADDRESS_DPC = value
            End Set
        End Property

        Public Property ADDRESS_CART() As String
            Get
                Return _ADDRESS_CART
            End Get
            Set(ByVal value As String)
                _ADDRESS_CART = value
            End Set
        End Property

        Public Property ADDRESS_LOT() As String
            Get
                Return _ADDRESS_LOT
            End Get
            Set(ByVal value As String)
                _ADDRESS_LOT = value
            End Set
        End Property

        Public Property ADDRESS_COUNTYCODEID() As Nullable(Of Guid)
            Get
                Return _ADDRESS_COUNTYCODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ADDRESS_COUNTYCODEID = value
            End Set
        End Property

        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID() As Nullable(Of Guid)
            Get
                Return _ADDRESS_CONGRESSIONALDISTRICTCODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ADDRESS_CONGRESSIONALDISTRICTCODEID = value
            End Set
        End Property

        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE() As Nullable(Of DateTime)
            Get
                Return _ADDRESS_LASTVALIDATIONATTEMPTDATE
            End Get
            Set(ByVal value As Nullable(Of DateTime))
                _ADDRESS_LASTVALIDATIONATTEMPTDATE = value
            End Set
        End Property

        Public Property ADDRESS_VALIDATIONMESSAGE() As String
            Get
                Return _ADDRESS_VALIDATIONMESSAGE
            End Get
            Set(ByVal value As String)
                _ADDRESS_VALIDATIONMESSAGE = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable, so a caller can clear the 0 default by setting Nothing.
        ''' </summary>
        Public Property ADDRESS_CERTIFICATIONDATA() As Nullable(Of Integer)
            Get
                Return _ADDRESS_CERTIFICATIONDATA
            End Get
            Set(ByVal value As Nullable(Of Integer))
                _ADDRESS_CERTIFICATIONDATA = value
            End Set
        End Property

        Public Property ORGANIZATION_OMITFROMVALIDATION() As Nullable(Of Boolean)
            Get
                Return _ORGANIZATION_OMITFROMVALIDATION
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ORGANIZATION_OMITFROMVALIDATION = value
            End Set
        End Property

        Public Property ORGANIZATION_DPC() As String
            Get
                Return _ORGANIZATION_DPC
            End Get
            Set(ByVal value As String)
                _ORGANIZATION_DPC = value
            End Set
        End Property

        Public Property ORGANIZATION_CART() As String
            Get
                Return _ORGANIZATION_CART
            End Get
            Set(ByVal value As String)
                _ORGANIZATION_CART = value
            End Set
        End Property

        Public Property ORGANIZATION_LOT() As String
            Get
                Return _ORGANIZATION_LOT
            End Get
            Set(ByVal value As String)
                _ORGANIZATION_LOT = value
            End Set
        End Property

        Public Property ORGANIZATION_COUNTYCODEID() As Nullable(Of Guid)
            Get
                Return _ORGANIZATION_COUNTYCODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ORGANIZATION_COUNTYCODEID = value
            End Set
        End Property

        Public Property ORGANIZATION_CONGRESSIONALDISTRICTCODEID() As Nullable(Of Guid)
            Get
                Return _ORGANIZATION_CONGRESSIONALDISTRICTCODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ORGANIZATION_CONGRESSIONALDISTRICTCODEID = value
            End Set
        End Property

        Public Property ORGANIZATION_LASTVALIDATIONATTEMPTDATE() As Nullable(Of DateTime)
            Get
                Return _ORGANIZATION_LASTVALIDATIONATTEMPTDATE
            End Get
            Set(ByVal value As Nullable(Of DateTime))
                _ORGANIZATION_LASTVALIDATIONATTEMPTDATE = value
            End Set
        End Property

        Public Property ORGANIZATION_VALIDATIONMESSAGE() As String
            Get
                Return _ORGANIZATION_VALIDATIONMESSAGE
            End Get
            Set(ByVal value As String)
                _ORGANIZATION_VALIDATIONMESSAGE = value
            End Set
        End Property

        ''' <summary>
        ''' Like ADDRESS_CERTIFICATIONDATA, the only way to clear the 0 default is for a caller to
        ''' set Nothing here.
        ''' </summary>
        Public Property ORGANIZATION_CERTIFICATIONDATA() As Nullable(Of Integer)
            Get
                Return _ORGANIZATION_CERTIFICATIONDATA
            End Get
            Set(ByVal value As Nullable(Of Integer))
                _ORGANIZATION_CERTIFICATIONDATA = value
            End Set
        End Property

        ''' <summary>
        ''' A load that reads False for this key replaces the True default. A load without the key
        ''' keeps it.
        ''' </summary>
        Public Property ISSPOUSERELATIONSHIP() As Nullable(Of Boolean)
            Get
                Return _ISSPOUSERELATIONSHIP
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISSPOUSERELATIONSHIP = value
            End Set
        End Property

        Public Property HOUSEHOLDCOPYPRIMARYCONTACTINFO() As Nullable(Of Boolean)
            Get
                Return _HOUSEHOLDCOPYPRIMARYCONTACTINFO
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _HOUSEHOLDCOPYPRIMARYCONTACTINFO = value
            End Set
        End Property

        Public Property JOBCATEGORYCODEID() As Nullable(Of Guid)
            Get
                Return _JOBCATEGORYCODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _JOBCATEGORYCODEID = value
            End Set
        End Property

        Public Property CAREERLEVELCODEID() As Nullable(Of Guid)
            Get
                Return _CAREERLEVELCODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _CAREERLEVELCODEID = value
            End Set
        End Property

        Public Property ADDRESS_INFOSOURCECODEID() As Nullable(Of Guid)
            Get
                Return _ADDRESS_INFOSOURCECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ADDRESS_INFOSOURCECODEID = value
            End Set
        End Property

        Public Property ORGANIZATION_INFOSOURCECODEID() As Nullable(Of Guid)
            Get
                Return _ORGANIZATION_INFOSOURCECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ORGANIZATION_INFOSOURCECODEID = value
            End Set
        End Property

        Public Property TITLE2CODEID() As Nullable(Of Guid)
            Get
                Return _TITLE2CODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _TITLE2CODEID = value
            End Set
        End Property

        Public Property SUFFIX2CODEID() As Nullable(Of Guid)
            Get
                Return _SUFFIX2CODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SUFFIX2CODEID = value
            End Set
        End Property

        Public Property SPOUSE_TITLE2CODEID() As Nullable(Of Guid)
            Get
                Return _SPOUSE_TITLE2CODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SPOUSE_TITLE2CODEID = value
            End Set
        End Property

        Public Property SPOUSE_SUFFIX2CODEID() As Nullable(Of Guid)
            Get
                Return _SPOUSE_SUFFIX2CODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SPOUSE_SUFFIX2CODEID = value
            End Set
        End Property

        Public Property SKIP_ADDING_SITES() As Nullable(Of Boolean)
            Get
                Return _SKIP_ADDING_SITES
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _SKIP_ADDING_SITES = value
            End Set
        End Property

        ''' <summary>
        ''' Reported as this data's form instance. It comes from IndividualRecordAddDataForm.SpecId,
        ''' so the two must stay paired.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                ' No instance state is involved, so every object of this class reports the same
                ' ID.
                Return IndividualRecordAddDataForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Each call builds a new DataFormItem from the current property values. Later changes to
        ''' this object do not reach an item that was already returned.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            ' Because this delegates to the private builder, ToDataFormItem and that builder
            ' always produce the same set of keys.
            Return BuildDataFormItemForSave()
        End Function


        ''' <summary>
        ''' One row of the VALIDATIONCOUNTRIES collection: a country ID and a BROWSABLE flag. Both
        ''' are nullable and stay Nothing when their key is missing.
        ''' </summary>
        Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM
            ''' <summary>
            ''' Starts with no value. Only SetValues or a caller gives it one.
            ''' </summary>
            Dim _COUNTRYID As Nullable(Of Guid)
            Dim _BROWSABLE As Nullable(Of Boolean)
            Public Property COUNTRYID() As Nullable(Of Guid)
                Get
                    Return _COUNTRYID
                End Get
                Set(ByVal value As Nullable(Of Guid))
                    _COUNTRYID = value
                End Set
            End Property
            Public Property BROWSABLE() As Nullable(Of Boolean)
                Get
                    Return _BROWSABLE
                End Get
                Set(ByVal value As Nullable(Of Boolean))
                    _BROWSABLE = value
                End Set
            End Property

            ''' <summary>
            ''' Has no Nothing check of its own, unlike the outer SetValues, so dfi must not be
            ''' Nothing.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

                Dim dff As DataForms.DataFormFieldValue = Nothing
                Dim value As Object = Nothing
                Dim oTemp As Guid
                Dim bTemp As Boolean
                Dim dtTemp As DateTime?
                Dim sTemp As String

                value = Nothing
                dff = Nothing


                oTemp = Nothing
                ' COUNTRYID changes only when the lookup succeeds. oTemp is a plain Guid, so after
                ' a successful read the property always holds a value.
                If dfi.TryGetValueForPropertyAssignment("COUNTRYID", oTemp) Then COUNTRYID = oTemp

                bTemp = Nothing
                ' bTemp is a plain Boolean, so a successful read sets BROWSABLE to True or False,
                ' never Nothing.
                If dfi.TryGetValueForPropertyAssignment("BROWSABLE", bTemp) Then BROWSABLE = bTemp

            End Sub 'SetValues

            ''' <summary>
            ''' Builds a new row item holding only these two keys, each passed through
            ''' SetValueIfNotNull.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim _dfi As DataFormItem
                ' Each call creates a fresh item, so one row's keys never carry over into another
                ' row's item.
                _dfi = New DataFormItem
                Dim oTemp As Object = Nothing

                ' COUNTRYID is nullable. With no value it boxes to Nothing in oTemp, and with a
                ' value it boxes to a plain Guid.
                oTemp = COUNTRYID
                _dfi.SetValueIfNotNull("COUNTRYID", oTemp)

                ' oTemp is reused for the second key. It is overwritten here before that key is
                ' set, so COUNTRYID's value cannot reach BROWSABLE.
                oTemp = BROWSABLE
                _dfi.SetValueIfNotNull("BROWSABLE", oTemp)

                Return _dfi
            End Function 'BuildDataFormItemForSave
        End Class

        ''' <summary>
        ''' One row of the ZIPLOOKUPCOUNTRIES collection: a country ID and a country name. Both stay
        ''' Nothing when their key is missing.
        ''' </summary>
        Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM
            Dim _COUNTRYID As Nullable(Of Guid)
            Dim _COUNTRYNAME As String
            Public Property COUNTRYID() As Nullable(Of Guid)
                Get
                    Return _COUNTRYID
                End Get
                Set(ByVal value As Nullable(Of Guid))
                    _COUNTRYID = value
                End Set
            End Property
            Public Property COUNTRYNAME() As String
                Get
                    Return _COUNTRYNAME
                End Get
                Set(ByVal value As String)
                    _COUNTRYNAME = value
                End Set
            End Property

            ''' <summary>
            ''' Like the row class above, this has no Nothing check, so dfi must not be Nothing.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

                Dim dff As DataForms.DataFormFieldValue = Nothing
                Dim value As Object = Nothing
                Dim oTemp As Guid
                Dim bTemp As Boolean
                Dim dtTemp As DateTime?
                Dim sTemp As String

                value = Nothing
                dff = Nothing


                oTemp = Nothing
                ' This is the same Guid read as in VALIDATIONCOUNTRIES_DATAITEM. A successful read
                ' always leaves COUNTRYID with a value.
                If dfi.TryGetValueForPropertyAssignment("COUNTRYID", oTemp) Then COUNTRYID = oTemp

                sTemp = Nothing
                ' COUNTRYNAME changes only when the lookup succeeds; otherwise it keeps its
                ' current value.
                If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", sTemp) Then COUNTRYNAME = sTemp

            End Sub 'SetValues

            ''' <summary>
            ''' Builds a new row item holding only COUNTRYID and COUNTRYNAME.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim _dfi As DataFormItem
                ' Each call returns a new item that holds these two keys at most.
                _dfi = New DataFormItem
                Dim oTemp As Object = Nothing

                oTemp = COUNTRYID
                _dfi.SetValueIfNotNull("COUNTRYID", oTemp)

                oTemp = COUNTRYNAME
                ' COUNTRYNAME is passed as it is. An empty string goes out as an empty string,
                ' while Nothing reaches SetValueIfNotNull as Nothing.
                _dfi.SetValueIfNotNull("COUNTRYNAME", oTemp)

                Return _dfi
            End Function 'BuildDataFormItemForSave
        End Class

        ''' <summary>
        ''' Only keys that are present and readable overwrite a property. Every other property keeps
        ''' its current value, so calling this on an object that is already loaded merges the new
        ''' values into it instead of resetting it.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' A Nothing item changes nothing.
            If dfi Is Nothing Then
                ' This returns before any local is set up, so no property changes, including the
                ' two collection arrays.
                Return
            End If
            Dim dff As DataForms.DataFormFieldValue = Nothing
            Dim value As Object = Nothing
            Dim oTemp As Guid
            Dim bTemp As Boolean
            Dim dtTemp As DateTime?
            Dim sTemp As String

            value = Nothing
            dff = Nothing

            ' Each temp is reset before its read, so one field's value is never the starting point
            ' for the next.
            sTemp = Nothing
            ' On success, LASTNAME takes whatever sTemp holds after the read. This code does not
            ' filter out empty strings, so a present key can replace a name that a caller had set.
            If dfi.TryGetValueForPropertyAssignment("LASTNAME", sTemp) Then LASTNAME = sTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", sTemp) Then FIRSTNAME = sTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", sTemp) Then MIDDLENAME = sTemp

            oTemp = Nothing
            ' oTemp is a plain Guid. After a successful read, the Nullable property always gets a
            ' value, never Nothing. The same holds for every Guid read below.
            If dfi.TryGetValueForPropertyAssignment("TITLECODEID", oTemp) Then TITLECODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", oTemp) Then SUFFIXCODEID = oTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("NICKNAME", sTemp) Then NICKNAME = sTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", sTemp) Then MAIDENNAME = sTemp

            ' value and dff are reset so that no field value from an earlier raw read is left in
            ' them when this lookup starts.
            value = Nothing
            dff = Nothing
            ' Read as the raw field value. A string goes through DataListStringValueToFuzzyDate;
            ' any other value is assigned as it is. Nothing and DBNull leave BIRTHDATE unchanged.
            If dfi.TryGetValue("BIRTHDATE", dff) Then
                ' This guard keeps BIRTHDATE unchanged if the lookup succeeds but hands back
                ' Nothing for the field value.
                If Not dff Is Nothing Then
                    value = dff.Value
                    ' Both Nothing and DBNull count as no date. DBNull is matched by reference
                    ' against its single DBNull.Value instance.
                    If Not value Is Nothing AndAlso value IsNot System.DBNull.Value Then
                        ' BuildDataFormItemForSave passes a string to SetValueIfNotNull for this
                        ' key, which is the case this branch handles.
                        If TypeOf (value) Is String Then
                            ' Parsing is left entirely to DataListStringValueToFuzzyDate. This
                            ' code does not inspect the result before assigning it.
                            BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
                        Else
                            ' This is a run-time conversion from Object. A value that cannot
                            ' become a FuzzyDate throws here instead of being skipped.
                            BIRTHDATE = value
                        End If
                    End If
                End If
            End If


            ' Read as a Byte and widened into the enum with no range check. For example, a stored
            ' 3 becomes a GENDERCODEVALUES value with no named member. A missing key leaves
            ' GENDERCODE unchanged.
            Dim bGENDERCODE As Byte = 0
            If dfi.TryGetValueForPropertyAssignment("GENDERCODE", bGENDERCODE) Then GENDERCODE = bGENDERCODE

            oTemp = Nothing
            ' From here on, every Guid, String and Boolean field follows the same reset-then-try
            ' pattern. Only post codes, birth dates, match factors, certification data and the two
            ' collections use the raw TryGetValue path.
            If dfi.TryGetValueForPropertyAssignment("MARITALSTATUSCODEID", oTemp) Then MARITALSTATUSCODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", oTemp) Then ADDRESS_ADDRESSTYPECODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", oTemp) Then ADDRESS_COUNTRYID = oTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", sTemp) Then ADDRESS_ADDRESSBLOCK = sTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", sTemp) Then ADDRESS_CITY = sTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", oTemp) Then ADDRESS_STATEID = oTemp

            value = Nothing
            dff = Nothing
            ' Post codes are also read raw. Both branches end in CStr, so any value that is
            ' neither Nothing nor DBNull is stored as its string form; for example, a numeric 2000
            ' becomes "2000".
            If dfi.TryGetValue("ADDRESS_POSTCODE", dff) Then
                ' This is the same guard as for BIRTHDATE: a found key with no field value leaves
                ' ADDRESS_POSTCODE as it was.
                If Not dff Is Nothing Then
                    value = dff.Value
                    If Not value Is Nothing AndAlso value IsNot System.DBNull.Value Then
                        If TypeOf (value) Is String Then
                            ADDRESS_POSTCODE = CStr(value)
                        Else
                            ADDRESS_POSTCODE = CStr(value)
                        End If
                    End If
                End If
            End If

            ' bTemp is reset to False, but ADDRESS_DONOTMAIL changes only when the key is found,
            ' so a missing key keeps the current flag.
            bTemp = False
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", bTemp) Then ADDRESS_DONOTMAIL = bTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", oTemp) Then ADDRESS_DONOTMAILREASONCODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PHONE_PHONETYPECODEID", oTemp) Then PHONE_PHONETYPECODEID = oTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PHONE_NUMBER", sTemp) Then PHONE_NUMBER = sTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PHONE2_PHONETYPECODEID", oTemp) Then PHONE2_PHONETYPECODEID = oTemp

            sTemp = Nothing
            ' PHONE2_NUMBER is read independently of PHONE2_PHONETYPECODEID, so an item can set
            ' one without the other.
            If dfi.TryGetValueForPropertyAssignment("PHONE2_NUMBER", sTemp) Then PHONE2_NUMBER = sTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", oTemp) Then EMAILADDRESS_EMAILADDRESSTYPECODEID = oTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", sTemp) Then EMAILADDRESS_EMAILADDRESS = sTemp

            bTemp = False
            ' On success, every Boolean read writes a definite True or False. This method never
            ' leaves a loaded flag without a value.
            If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", bTemp) Then SKIP_ADDING_SECURITYGROUPS = bTemp

            bTemp = False
            If dfi.TryGetValueForPropertyAssignment("EXISTINGSPOUSE", bTemp) Then EXISTINGSPOUSE = bTemp

            oTemp = Nothing
            ' SPOUSEID is read even when EXISTINGSPOUSE is False. This method never consults one
            ' to decide the other.
            If dfi.TryGetValueForPropertyAssignment("SPOUSEID", oTemp) Then SPOUSEID = oTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_LASTNAME", sTemp) Then SPOUSE_LASTNAME = sTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", sTemp) Then SPOUSE_FIRSTNAME = sTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", sTemp) Then SPOUSE_MIDDLENAME = sTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", oTemp) Then SPOUSE_TITLECODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", oTemp) Then SPOUSE_SUFFIXCODEID = oTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", sTemp) Then SPOUSE_NICKNAME = sTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", sTemp) Then SPOUSE_MAIDENNAME = sTemp

            value = Nothing
            dff = Nothing
            ' Same handling as BIRTHDATE: a string is parsed, any other value is converted at run
            ' time, and Nothing or DBNull keeps the current date.
            If dfi.TryGetValue("SPOUSE_BIRTHDATE", dff) Then
                ' This guards against a found key with no field value, as for BIRTHDATE, so
                ' SPOUSE_BIRTHDATE keeps its current date.
                If Not dff Is Nothing Then
                    value = dff.Value
                    If Not value Is Nothing AndAlso value IsNot System.DBNull.Value Then
                        If TypeOf (value) Is String Then
                            SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
                        Else
                            SPOUSE_BIRTHDATE = value
                        End If
                    End If
                End If
            End If


            ' Same Byte read as GENDERCODE, with no range check on the value.
            Dim bSPOUSE_GENDERCODE As Byte = 0
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", bSPOUSE_GENDERCODE) Then SPOUSE_GENDERCODE = bSPOUSE_GENDERCODE

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", oTemp) Then SPOUSE_RELATIONSHIPTYPECODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", oTemp) Then SPOUSE_RECIPROCALTYPECODEID = oTemp

            dtTemp = Nothing
            ' SPOUSE_STARTDATE takes dtTemp exactly as the read leaves it. Because dtTemp is
            ' nullable, this assignment by itself does not force a value.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_STARTDATE", dtTemp) Then SPOUSE_STARTDATE = dtTemp

            bTemp = False
            ' bTemp is reset to False, but that False reaches COPYPRIMARYINFORMATION only when the
            ' key is found. That is why the True default survives an item without this key.
            If dfi.TryGetValueForPropertyAssignment("COPYPRIMARYINFORMATION", bTemp) Then COPYPRIMARYINFORMATION = bTemp

            bTemp = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", bTemp) Then PRIMARYSOFTCREDITRELATIONSHIPEXISTS = bTemp

            value = Nothing
            dff = Nothing
            ' A string goes through DataListStringValueToDec, and any other value goes through
            ' CDec, which throws if the value is not numeric. Nothing or DBNull keeps the current
            ' factor, which is 100 on a new object.
            If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", dff) Then
                ' This guards against a found key with no field value, so the factor keeps its
                ' current amount.
                If Not dff Is Nothing Then
                    value = dff.Value
                    If Not value Is Nothing AndAlso value IsNot System.DBNull.Value Then
                        If TypeOf (value) Is String Then
                            ' For example, a string holding 75 goes to DataListStringValueToDec,
                            ' and the Decimal it returns replaces the default of 100.
                            PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(value, String))
                        Else
                            ' CDec converts a boxed number directly. For example, a stored Integer
                            ' 50 becomes the Decimal 50.
                            PRIMARYSOFTCREDITMATCHFACTOR = _
                              CDec(value)
                        End If
                    End If
                End If
            End If

            bTemp = False
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", bTemp) Then RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = bTemp

            value = Nothing
            dff = Nothing
            ' Same handling as PRIMARYSOFTCREDITMATCHFACTOR, with the same 100 default kept on
            ' Nothing or DBNull.
            If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", dff) Then
                If Not dff Is Nothing Then
                    value = dff.Value
                    If Not value Is Nothing AndAlso value IsNot System.DBNull.Value Then
                        If TypeOf (value) Is String Then
                            ' The reciprocal factor uses the same string parser as the primary
                            ' factor, so both accept the same formats.
                            RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(value, String))
                        Else
                            RECIPROCALSOFTCREDITMATCHFACTOR = _
                              CDec(value)
                        End If
                    End If
                End If
            End If

            bTemp = False
            If dfi.TryGetValueForPropertyAssignment("EXISTINGORGANIZATION", bTemp) Then EXISTINGORGANIZATION = bTemp

            oTemp = Nothing
            ' ORGANIZATIONID is read whatever EXISTINGORGANIZATION holds.
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATIONID", oTemp) Then ORGANIZATIONID = oTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_NAME", sTemp) Then ORGANIZATION_NAME = sTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_ADDRESSTYPECODEID", oTemp) Then ORGANIZATION_ADDRESSTYPECODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_COUNTRYID", oTemp) Then ORGANIZATION_COUNTRYID = oTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_ADDRESSBLOCK", sTemp) Then ORGANIZATION_ADDRESSBLOCK = sTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_CITY", sTemp) Then ORGANIZATION_CITY = sTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_STATEID", oTemp) Then ORGANIZATION_STATEID = oTemp

            value = Nothing
            dff = Nothing
            ' Same as ADDRESS_POSTCODE: any value that is neither Nothing nor DBNull is stored
            ' through CStr.
            If dfi.TryGetValue("ORGANIZATION_POSTCODE", dff) Then
                ' This is the same guard as for ADDRESS_POSTCODE: a found key with no field value
                ' keeps the current organization post code.
                If Not dff Is Nothing Then
                    value = dff.Value
                    If Not value Is Nothing AndAlso value IsNot System.DBNull.Value Then
                        If TypeOf (value) Is String Then
                            ORGANIZATION_POSTCODE = CStr(value)
                        Else
                            ORGANIZATION_POSTCODE = CStr(value)
                        End If
                    End If
                End If
            End If

            bTemp = False
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_DONOTMAIL", bTemp) Then ORGANIZATION_DONOTMAIL = bTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_DONOTMAILREASONCODEID", oTemp) Then ORGANIZATION_DONOTMAILREASONCODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_PHONETYPECODEID", oTemp) Then ORGANIZATION_PHONETYPECODEID = oTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_NUMBER", sTemp) Then ORGANIZATION_NUMBER = sTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_RELATIONSHIPTYPECODEID", oTemp) Then ORGANIZATION_RELATIONSHIPTYPECODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_RECIPROCALTYPECODEID", oTemp) Then ORGANIZATION_RECIPROCALTYPECODEID = oTemp

            dtTemp = Nothing
            ' The two organization dates are read independently. An item that has an end date but
            ' no start date loads the end date alone.
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_STARTDATE", dtTemp) Then ORGANIZATION_STARTDATE = dtTemp

            dtTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_ENDDATE", dtTemp) Then ORGANIZATION_ENDDATE = dtTemp

            bTemp = False
            If dfi.TryGetValueForPropertyAssignment("ISCONTACT", bTemp) Then ISCONTACT = bTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", oTemp) Then CONTACTTYPECODEID = oTemp

            bTemp = False
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", bTemp) Then ISPRIMARYCONTACT = bTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("POSITION", sTemp) Then [POSITION] = sTemp

            bTemp = False
            If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", bTemp) Then ISMATCHINGGIFTRELATIONSHIP = bTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", oTemp) Then RECIPROCALRECOGNITIONTYPECODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", oTemp) Then PRIMARYRECOGNITIONTYPECODEID = oTemp

            bTemp = False
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", bTemp) Then ADDRESS_OMITFROMVALIDATION = bTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", sTemp) Then ADDRESS_DPC = sTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", sTemp) Then ADDRESS_CART = sTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", sTemp) Then ADDRESS_LOT = sTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", oTemp) Then ADDRESS_COUNTYCODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", oTemp) Then ADDRESS_CONGRESSIONALDISTRICTCODEID = oTemp

            dtTemp = Nothing
            ' The validation attempt date goes through the nullable DateTime temp, like the start
            ' and end dates above.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", dtTemp) Then ADDRESS_LASTVALIDATIONATTEMPTDATE = dtTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", sTemp) Then ADDRESS_VALIDATIONMESSAGE = sTemp

            value = Nothing
            dff = Nothing
            ' A string goes through DataListStringValueToInt. Any other value is cast to
            ' Nullable(Of Integer). Nothing or DBNull keeps the current value, which is 0 on a new
            ' object.
            If dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", dff) Then
                ' This guards against a found key with no field value, so the certification data
                ' keeps its current value, which is 0 on a new object.
                If Not dff Is Nothing Then
                    value = dff.Value
                    If Not value Is Nothing AndAlso value IsNot System.DBNull.Value Then
                        If TypeOf (value) Is String Then
                            ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(value, String))
                        Else
                            ' The run-time conversion happens here. A value that cannot become a
                            ' Nullable(Of Integer) throws instead of being skipped.
                            ADDRESS_CERTIFICATIONDATA = _
                              CType(value, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            bTemp = False
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_OMITFROMVALIDATION", bTemp) Then ORGANIZATION_OMITFROMVALIDATION = bTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_DPC", sTemp) Then ORGANIZATION_DPC = sTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_CART", sTemp) Then ORGANIZATION_CART = sTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_LOT", sTemp) Then ORGANIZATION_LOT = sTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_COUNTYCODEID", oTemp) Then ORGANIZATION_COUNTYCODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_CONGRESSIONALDISTRICTCODEID", oTemp) Then ORGANIZATION_CONGRESSIONALDISTRICTCODEID = oTemp

            dtTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_LASTVALIDATIONATTEMPTDATE", dtTemp) Then ORGANIZATION_LASTVALIDATIONATTEMPTDATE = dtTemp

            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_VALIDATIONMESSAGE", sTemp) Then ORGANIZATION_VALIDATIONMESSAGE = sTemp

            value = Nothing
            dff = Nothing
            ' Same handling as ADDRESS_CERTIFICATIONDATA.
            If dfi.TryGetValue("ORGANIZATION_CERTIFICATIONDATA", dff) Then
                ' This is the same guard as for ADDRESS_CERTIFICATIONDATA.
                If Not dff Is Nothing Then
                    value = dff.Value
                    If Not value Is Nothing AndAlso value IsNot System.DBNull.Value Then
                        If TypeOf (value) Is String Then
                            ORGANIZATION_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(value, String))
                        Else
                            ORGANIZATION_CERTIFICATIONDATA = _
                              CType(value, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If


            value = Nothing
            dff = Nothing
            ' The collection is read through its Items member with late binding, so a value
            ' without an Items member fails at run time. A missing key, Nothing, DBNull or Nothing
            ' Items leaves VALIDATIONCOUNTRIES as it was.
            If dfi.TryGetValue("VALIDATIONCOUNTRIES", dff) Then
                ' This guards against a found key with no field value, so VALIDATIONCOUNTRIES
                ' keeps its earlier array.
                If Not dff Is Nothing Then
                    value = dff.Value
                    If Not value Is Nothing AndAlso value IsNot System.DBNull.Value Then
                        ' value now holds the row list, not the field value.
                        value = value.Items
                        If Not value Is Nothing Then
                            ' Rows are collected in a List first, because the number of elements
                            ' behind the late-bound Items is not known in advance.
                            Dim list_VALIDATIONCOUNTRIES As New Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM)
                            Dim item_VALIDATIONCOUNTRIES As DataForms.DataFormItem
                            ' The loop casts each element to DataFormItem. A Nothing element
                            ' reaches the row's SetValues, which does not check for Nothing.
                            For Each item_VALIDATIONCOUNTRIES In value
                                ' Each row is a new object, so no row shares state with a row from
                                ' an earlier load.
                                Dim i As New VALIDATIONCOUNTRIES_DATAITEM
                                ' The row's SetValues reads only COUNTRYID and BROWSABLE. Any
                                ' other key on the row item is ignored.
                                i.SetValues(item_VALIDATIONCOUNTRIES)
                                list_VALIDATIONCOUNTRIES.Add(i)
                            Next
                            ' Rows keep their source order. The new array replaces
                            ' VALIDATIONCOUNTRIES completely instead of appending to it. An Items
                            ' list with no rows gives an empty array, not Nothing.
                            value = list_VALIDATIONCOUNTRIES.ToArray
                            ' Assigning the Object back converts it to the row array type at run
                            ' time. It holds exactly that type, as built just above.
                            VALIDATIONCOUNTRIES = value
                        End If
                    End If
                End If
            End If

            value = Nothing
            dff = Nothing
            ' Same steps as VALIDATIONCOUNTRIES, for ZIPLOOKUPCOUNTRIES: read through Items, one
            ' new row per element in order, and a new array that replaces the old one.
            If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dff) Then
                ' This is the same guard as for VALIDATIONCOUNTRIES, so ZIPLOOKUPCOUNTRIES keeps
                ' its earlier array.
                If Not dff Is Nothing Then
                    value = dff.Value
                    If Not value Is Nothing AndAlso value IsNot System.DBNull.Value Then
                        ' This is late-bound, as for VALIDATIONCOUNTRIES, so a field value without
                        ' an Items member throws here.
                        value = value.Items
                        If Not value Is Nothing Then
                            Dim list_ZIPLOOKUPCOUNTRIES As New Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
                            Dim item_ZIPLOOKUPCOUNTRIES As DataForms.DataFormItem
                            ' Each element is cast to DataFormItem. An element of any other type
                            ' throws an invalid cast at run time, and a Nothing element reaches
                            ' the row's SetValues unchecked.
                            For Each item_ZIPLOOKUPCOUNTRIES In value
                                Dim i As New ZIPLOOKUPCOUNTRIES_DATAITEM
                                ' The row's SetValues reads only COUNTRYID and COUNTRYNAME.
                                i.SetValues(item_ZIPLOOKUPCOUNTRIES)
                                list_ZIPLOOKUPCOUNTRIES.Add(i)
                            Next
                            value = list_ZIPLOOKUPCOUNTRIES.ToArray
                            ' This replaces the array rather than appending to it. After two
                            ' loads, only the second item's rows remain.
                            ZIPLOOKUPCOUNTRIES = value
                        End If
                    End If
                End If
            End If


            bTemp = False
            ' As with COPYPRIMARYINFORMATION, the False reset of bTemp matters only when the read
            ' succeeds. Otherwise the True default stays.
            If dfi.TryGetValueForPropertyAssignment("ISSPOUSERELATIONSHIP", bTemp) Then ISSPOUSERELATIONSHIP = bTemp

            bTemp = False
            If dfi.TryGetValueForPropertyAssignment("HOUSEHOLDCOPYPRIMARYCONTACTINFO", bTemp) Then HOUSEHOLDCOPYPRIMARYCONTACTINFO = bTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("JOBCATEGORYCODEID", oTemp) Then JOBCATEGORYCODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("CAREERLEVELCODEID", oTemp) Then CAREERLEVELCODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", oTemp) Then ADDRESS_INFOSOURCECODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_INFOSOURCECODEID", oTemp) Then ORGANIZATION_INFOSOURCECODEID = oTemp

            oTemp = Nothing
            ' The second title and suffix use keys separate from TITLECODEID and SUFFIXCODEID, so
            ' loading one leaves the other untouched.
            If dfi.TryGetValueForPropertyAssignment("TITLE2CODEID", oTemp) Then TITLE2CODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SUFFIX2CODEID", oTemp) Then SUFFIX2CODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLE2CODEID", oTemp) Then SPOUSE_TITLE2CODEID = oTemp

            oTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIX2CODEID", oTemp) Then SPOUSE_SUFFIX2CODEID = oTemp

            bTemp = False
            If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", bTemp) Then SKIP_ADDING_SITES = bTemp

        End Sub 'SetValues

        ''' <summary>
        ''' Every property goes to SetValueIfNotNull. The enums and match factors are value types
        ''' and never Nothing. String and Nullable properties can be Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim _dfi As DataFormItem
            ' Nothing from a previous build survives into this item. A key removed from this
            ' method therefore disappears from every later save.
            _dfi = New DataFormItem
            ' oTemp is an Object, so value types are boxed. A Nullable with no value boxes to
            ' Nothing, and one with a value boxes to the plain Guid, Boolean, DateTime or Integer.
            Dim oTemp As Object = Nothing

            oTemp = LASTNAME
            ' A Nothing LASTNAME reaches SetValueIfNotNull as Nothing. An empty string is a real
            ' value and is passed on as one.
            _dfi.SetValueIfNotNull("LASTNAME", oTemp)

            oTemp = FIRSTNAME
            _dfi.SetValueIfNotNull("FIRSTNAME", oTemp)

            oTemp = MIDDLENAME
            _dfi.SetValueIfNotNull("MIDDLENAME", oTemp)

            oTemp = TITLECODEID
            ' When TITLECODEID has no value, oTemp is Nothing here. Otherwise it holds a plain
            ' boxed Guid.
            _dfi.SetValueIfNotNull("TITLECODEID", oTemp)

            oTemp = SUFFIXCODEID
            _dfi.SetValueIfNotNull("SUFFIXCODEID", oTemp)

            oTemp = NICKNAME
            _dfi.SetValueIfNotNull("NICKNAME", oTemp)

            oTemp = MAIDENNAME
            _dfi.SetValueIfNotNull("MAIDENNAME", oTemp)

            ' The birth date goes out as its storage string, not as the FuzzyDate itself. On load,
            ' a string is parsed back with DataListStringValueToFuzzyDate, so the two formats must
            ' agree.
            oTemp = BIRTHDATE.ToStorageString
            _dfi.SetValueIfNotNull("BIRTHDATE", oTemp)

            ' The enum is boxed as GENDERCODEVALUES here, while SetValues reads the same key back
            ' as a Byte.
            oTemp = GENDERCODE
            _dfi.SetValueIfNotNull("GENDERCODE", oTemp)

            oTemp = MARITALSTATUSCODEID
            _dfi.SetValueIfNotNull("MARITALSTATUSCODEID", oTemp)

            oTemp = ADDRESS_ADDRESSTYPECODEID
            _dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", oTemp)

            oTemp = ADDRESS_COUNTRYID
            _dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", oTemp)

            oTemp = ADDRESS_ADDRESSBLOCK
            _dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", oTemp)

            oTemp = ADDRESS_CITY
            _dfi.SetValueIfNotNull("ADDRESS_CITY", oTemp)

            oTemp = ADDRESS_STATEID
            _dfi.SetValueIfNotNull("ADDRESS_STATEID", oTemp)

            oTemp = ADDRESS_POSTCODE
            ' The post code goes out as the stored string. The CStr applied on load plays no part
            ' here.
            _dfi.SetValueIfNotNull("ADDRESS_POSTCODE", oTemp)

            oTemp = ADDRESS_DONOTMAIL
            ' This boxes to a plain Boolean, False by default, or to Nothing if a caller cleared
            ' it.
            _dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", oTemp)

            oTemp = ADDRESS_DONOTMAILREASONCODEID
            _dfi.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", oTemp)

            oTemp = PHONE_PHONETYPECODEID
            _dfi.SetValueIfNotNull("PHONE_PHONETYPECODEID", oTemp)

            oTemp = PHONE_NUMBER
            _dfi.SetValueIfNotNull("PHONE_NUMBER", oTemp)

            oTemp = PHONE2_PHONETYPECODEID
            _dfi.SetValueIfNotNull("PHONE2_PHONETYPECODEID", oTemp)

            oTemp = PHONE2_NUMBER
            _dfi.SetValueIfNotNull("PHONE2_NUMBER", oTemp)

            oTemp = EMAILADDRESS_EMAILADDRESSTYPECODEID
            _dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", oTemp)

            oTemp = EMAILADDRESS_EMAILADDRESS
            _dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", oTemp)

            oTemp = SKIP_ADDING_SECURITYGROUPS
            _dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", oTemp)

            oTemp = EXISTINGSPOUSE
            _dfi.SetValueIfNotNull("EXISTINGSPOUSE", oTemp)

            oTemp = SPOUSEID
            ' SPOUSEID and the SPOUSE_ fields are all written whatever EXISTINGSPOUSE holds.
            _dfi.SetValueIfNotNull("SPOUSEID", oTemp)

            oTemp = SPOUSE_LASTNAME
            _dfi.SetValueIfNotNull("SPOUSE_LASTNAME", oTemp)

            oTemp = SPOUSE_FIRSTNAME
            _dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", oTemp)

            oTemp = SPOUSE_MIDDLENAME
            _dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", oTemp)

            oTemp = SPOUSE_TITLECODEID
            _dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", oTemp)

            oTemp = SPOUSE_SUFFIXCODEID
            _dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", oTemp)

            oTemp = SPOUSE_NICKNAME
            _dfi.SetValueIfNotNull("SPOUSE_NICKNAME", oTemp)

            oTemp = SPOUSE_MAIDENNAME
            _dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", oTemp)

            ' Same storage-string form as BIRTHDATE, read back through the same string path on
            ' load.
            oTemp = SPOUSE_BIRTHDATE.ToStorageString
            _dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", oTemp)

            oTemp = SPOUSE_GENDERCODE
            ' The value is boxed as SPOUSE_GENDERCODEVALUES, like GENDERCODE above, while
            ' SetValues reads this key back as a Byte.
            _dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", oTemp)

            oTemp = SPOUSE_RELATIONSHIPTYPECODEID
            _dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", oTemp)

            oTemp = SPOUSE_RECIPROCALTYPECODEID
            _dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", oTemp)

            oTemp = SPOUSE_STARTDATE
            ' When SPOUSE_STARTDATE has no value, oTemp is Nothing. Otherwise it holds a plain
            ' DateTime.
            _dfi.SetValueIfNotNull("SPOUSE_STARTDATE", oTemp)

            oTemp = COPYPRIMARYINFORMATION
            ' The default is True, so this key carries True unless a load or caller changed it.
            _dfi.SetValueIfNotNull("COPYPRIMARYINFORMATION", oTemp)

            oTemp = PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            _dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", oTemp)

            ' A Decimal is never Nothing, so this key always has a value: 100 unless changed.
            oTemp = PRIMARYSOFTCREDITMATCHFACTOR
            _dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", oTemp)

            oTemp = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            _dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", oTemp)

            oTemp = RECIPROCALSOFTCREDITMATCHFACTOR
            ' This works like the primary factor: it is always a Decimal, and 100 on a new object.
            _dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", oTemp)

            oTemp = EXISTINGORGANIZATION
            _dfi.SetValueIfNotNull("EXISTINGORGANIZATION", oTemp)

            oTemp = ORGANIZATIONID
            ' ORGANIZATIONID and the ORGANIZATION_ fields are all written whatever
            ' EXISTINGORGANIZATION holds.
            _dfi.SetValueIfNotNull("ORGANIZATIONID", oTemp)

            oTemp = ORGANIZATION_NAME
            _dfi.SetValueIfNotNull("ORGANIZATION_NAME", oTemp)

            oTemp = ORGANIZATION_ADDRESSTYPECODEID
            _dfi.SetValueIfNotNull("ORGANIZATION_ADDRESSTYPECODEID", oTemp)

            oTemp = ORGANIZATION_COUNTRYID
            _dfi.SetValueIfNotNull("ORGANIZATION_COUNTRYID", oTemp)

            oTemp = ORGANIZATION_ADDRESSBLOCK
            _dfi.SetValueIfNotNull("ORGANIZATION_ADDRESSBLOCK", oTemp)

            oTemp = ORGANIZATION_CITY
            _dfi.SetValueIfNotNull("ORGANIZATION_CITY", oTemp)

            oTemp = ORGANIZATION_STATEID
            _dfi.SetValueIfNotNull("ORGANIZATION_STATEID", oTemp)

            oTemp = ORGANIZATION_POSTCODE
            _dfi.SetValueIfNotNull("ORGANIZATION_POSTCODE", oTemp)

            oTemp = ORGANIZATION_DONOTMAIL
            _dfi.SetValueIfNotNull("ORGANIZATION_DONOTMAIL", oTemp)

            oTemp = ORGANIZATION_DONOTMAILREASONCODEID
            _dfi.SetValueIfNotNull("ORGANIZATION_DONOTMAILREASONCODEID", oTemp)

            oTemp = ORGANIZATION_PHONETYPECODEID
            _dfi.SetValueIfNotNull("ORGANIZATION_PHONETYPECODEID", oTemp)

            oTemp = ORGANIZATION_NUMBER
            _dfi.SetValueIfNotNull("ORGANIZATION_NUMBER", oTemp)

            oTemp = ORGANIZATION_RELATIONSHIPTYPECODEID
            _dfi.SetValueIfNotNull("ORGANIZATION_RELATIONSHIPTYPECODEID", oTemp)

            oTemp = ORGANIZATION_RECIPROCALTYPECODEID
            _dfi.SetValueIfNotNull("ORGANIZATION_RECIPROCALTYPECODEID", oTemp)

            oTemp = ORGANIZATION_STARTDATE
            _dfi.SetValueIfNotNull("ORGANIZATION_STARTDATE", oTemp)

            oTemp = ORGANIZATION_ENDDATE
            _dfi.SetValueIfNotNull("ORGANIZATION_ENDDATE", oTemp)

            oTemp = ISCONTACT
            _dfi.SetValueIfNotNull("ISCONTACT", oTemp)

            oTemp = CONTACTTYPECODEID
            _dfi.SetValueIfNotNull("CONTACTTYPECODEID", oTemp)

            oTemp = ISPRIMARYCONTACT
            _dfi.SetValueIfNotNull("ISPRIMARYCONTACT", oTemp)

            oTemp = [POSITION]
            _dfi.SetValueIfNotNull("POSITION", oTemp)

            oTemp = ISMATCHINGGIFTRELATIONSHIP
            _dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", oTemp)

            oTemp = RECIPROCALRECOGNITIONTYPECODEID
            _dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", oTemp)

            oTemp = PRIMARYRECOGNITIONTYPECODEID
            _dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", oTemp)

            oTemp = ADDRESS_OMITFROMVALIDATION
            _dfi.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", oTemp)

            oTemp = ADDRESS_DPC
            _dfi.SetValueIfNotNull("ADDRESS_DPC", oTemp)

            oTemp = ADDRESS_CART
            _dfi.SetValueIfNotNull("ADDRESS_CART", oTemp)

            oTemp = ADDRESS_LOT
            _dfi.SetValueIfNotNull("ADDRESS_LOT", oTemp)

            oTemp = ADDRESS_COUNTYCODEID
            _dfi.SetValueIfNotNull("ADDRESS_COUNTYCODEID", oTemp)

            oTemp = ADDRESS_CONGRESSIONALDISTRICTCODEID
            _dfi.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", oTemp)

            oTemp = ADDRESS_LASTVALIDATIONATTEMPTDATE
            _dfi.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", oTemp)

            oTemp = ADDRESS_VALIDATIONMESSAGE
            _dfi.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", oTemp)

            ' Holds 0 unless a load or caller changed it; only an explicit Nothing leaves it
            ' empty.
            oTemp = ADDRESS_CERTIFICATIONDATA
            _dfi.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", oTemp)

            oTemp = ORGANIZATION_OMITFROMVALIDATION
            _dfi.SetValueIfNotNull("ORGANIZATION_OMITFROMVALIDATION", oTemp)

            oTemp = ORGANIZATION_DPC
            _dfi.SetValueIfNotNull("ORGANIZATION_DPC", oTemp)

            oTemp = ORGANIZATION_CART
            _dfi.SetValueIfNotNull("ORGANIZATION_CART", oTemp)

            oTemp = ORGANIZATION_LOT
            _dfi.SetValueIfNotNull("ORGANIZATION_LOT", oTemp)

            oTemp = ORGANIZATION_COUNTYCODEID
            _dfi.SetValueIfNotNull("ORGANIZATION_COUNTYCODEID", oTemp)

            oTemp = ORGANIZATION_CONGRESSIONALDISTRICTCODEID
            _dfi.SetValueIfNotNull("ORGANIZATION_CONGRESSIONALDISTRICTCODEID", oTemp)

            oTemp = ORGANIZATION_LASTVALIDATIONATTEMPTDATE
            _dfi.SetValueIfNotNull("ORGANIZATION_LASTVALIDATIONATTEMPTDATE", oTemp)

            oTemp = ORGANIZATION_VALIDATIONMESSAGE
            _dfi.SetValueIfNotNull("ORGANIZATION_VALIDATIONMESSAGE", oTemp)

            oTemp = ORGANIZATION_CERTIFICATIONDATA
            ' This works like ADDRESS_CERTIFICATIONDATA: it is 0 unless changed, and Nothing only
            ' if a caller cleared it.
            _dfi.SetValueIfNotNull("ORGANIZATION_CERTIFICATIONDATA", oTemp)

            oTemp = ISSPOUSERELATIONSHIP
            ' The default is True, like COPYPRIMARYINFORMATION, so this key carries True unless a
            ' load or caller changed it.
            _dfi.SetValueIfNotNull("ISSPOUSERELATIONSHIP", oTemp)

            oTemp = HOUSEHOLDCOPYPRIMARYCONTACTINFO
            _dfi.SetValueIfNotNull("HOUSEHOLDCOPYPRIMARYCONTACTINFO", oTemp)

            oTemp = JOBCATEGORYCODEID
            _dfi.SetValueIfNotNull("JOBCATEGORYCODEID", oTemp)

            oTemp = CAREERLEVELCODEID
            _dfi.SetValueIfNotNull("CAREERLEVELCODEID", oTemp)

            oTemp = ADDRESS_INFOSOURCECODEID
            _dfi.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", oTemp)

            oTemp = ORGANIZATION_INFOSOURCECODEID
            _dfi.SetValueIfNotNull("ORGANIZATION_INFOSOURCECODEID", oTemp)

            oTemp = TITLE2CODEID
            _dfi.SetValueIfNotNull("TITLE2CODEID", oTemp)

            oTemp = SUFFIX2CODEID
            _dfi.SetValueIfNotNull("SUFFIX2CODEID", oTemp)

            oTemp = SPOUSE_TITLE2CODEID
            _dfi.SetValueIfNotNull("SPOUSE_TITLE2CODEID", oTemp)

            oTemp = SPOUSE_SUFFIX2CODEID
            _dfi.SetValueIfNotNull("SPOUSE_SUFFIX2CODEID", oTemp)

            oTemp = SKIP_ADDING_SITES
            ' VALIDATIONCOUNTRIES and ZIPLOOKUPCOUNTRIES are not written here, so their rows do
            ' not travel back on save.
            _dfi.SetValueIfNotNull("SKIP_ADDING_SITES", oTemp)

            ' _dfi is a local, so this object keeps no reference to the returned item, and the
            ' caller owns it.
            Return _dfi
        End Function 'BuildDataFormItemForSave

        ''' <summary>
        ''' Same as SetValues, including the early return on Nothing. Values absent from the item
        ''' are kept, not cleared.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' SetValues is Friend, so code outside this assembly reaches the loader only through
            ' this override.
            SetValues(dataFormItem)
        End Sub
    End Class

End Namespace
#End If
