' Holds the input values for one constituent batch row add form, covering an individual or
' organization's names, main address, email, spouse, primary business, education, group details
' and several repeating sections. Each object starts from the field initializers, and then a
' constructor may pass a DataFormItem to SetValues or XML text to SetValuesFromDataFormItem. The
' DataFormItem comes either directly or from a load reply. Single values sit in private backing
' fields reached through properties, while each repeating section is a public array field. The
' properties add no checks, so whatever a caller or the loading routines store is kept exactly as
' given.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.ConstituentBatchRow

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Partial Public NotInheritable Class ConstituentBatchRowAddForm3Data
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        ''' <summary>
        ''' Leaves the individual-or-organization choice at the enum's default value, because no
        ''' explicit member is assigned, unlike the gender fields that start at Unknown.
        ''' </summary>
        Private _ISORGANIZATION As ISORGANIZATIONVALUES = Nothing
        Private _KEYNAME As String = Nothing
        Private _FIRSTNAME As String = Nothing
        Private _MIDDLENAME As String = Nothing
        Private _MAIDENNAME As String = Nothing
        Private _NICKNAME As String = Nothing
        Private _TITLECODEID As System.Nullable(Of Guid) = Nothing
        Private _SUFFIXCODEID As System.Nullable(Of Guid) = Nothing
        ''' <summary>
        ''' Every FuzzyDate field starts from the same eight-character literal, which FuzzyDate's
        ''' own conversion from String turns into a value, so these fields are never Nothing before
        ''' loading.
        ''' </summary>
        Private _BIRTHDATE As FuzzyDate = "00000000"
        Private _GENDERCODE As GENDERCODEVALUES = GENDERCODEVALUES.Unknown
        Private _WEBADDRESS As String = Nothing
        Private _INDUSTRYCODEID As System.Nullable(Of Guid) = Nothing
        Private _PARENTCORPID As System.Nullable(Of Guid) = Nothing
        ''' <summary>
        ''' Counts start at 0 rather than Nothing, so a form that never sets them still carries a
        ''' number, even though the type allows a null.
        ''' </summary>
        Private _NUMEMPLOYEES As System.Nullable(Of Integer) = 0
        Private _NUMSUBSIDIARIES As System.Nullable(Of Integer) = 0
        Private _ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _ADDRESS_COUNTRYID As System.Nullable(Of Guid) = Nothing
        Private _ADDRESS_ADDRESSBLOCK As String = Nothing
        Private _ADDRESS_CITY As String = Nothing
        Private _ADDRESS_STATEID As System.Nullable(Of Guid) = Nothing
        Private _ADDRESS_POSTCODE As String = Nothing
        ''' <summary>
        ''' The do-not-mail and omit-from-validation flags start False rather than Nothing, so the
        ''' address is mailable and validated unless the flag is set.
        ''' </summary>
        Private _ADDRESS_DONOTMAIL As System.Nullable(Of Boolean) = False
        Private _ADDRESS_COUNTYCODEID As System.Nullable(Of Guid) = Nothing
        Private _ADDRESS_OMITFROMVALIDATION As System.Nullable(Of Boolean) = False
        Private _ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Nullable(Of Guid) = Nothing
        Private _ADDRESS_STATEHOUSEDISTRICTCODEID As System.Nullable(Of Guid) = Nothing
        Private _ADDRESS_STATESENATEDISTRICTCODEID As System.Nullable(Of Guid) = Nothing
        Private _ADDRESS_LOCALPRECINCTCODEID As System.Nullable(Of Guid) = Nothing
        Private _ADDRESS_INFOSOURCECODEID As System.Nullable(Of Guid) = Nothing
        Private _ADDRESS_REGIONCODEID As System.Nullable(Of Guid) = Nothing
        Private _ADDRESS_VALIDATIONMESSAGE As String = Nothing
        Private _ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date) = Nothing
        Private _ADDRESS_CERTIFICATIONDATA As System.Nullable(Of Integer) = 0
        ''' <summary>
        ''' The repeating sections are public array fields with no initializer and no property, so
        ''' they stay Nothing until a caller or the loading routines assign an array, and any code
        ''' that loops over them must check for Nothing first.
        ''' </summary>
        Public PHONES As PHONES_DATAITEM()
        Private _EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _EMAILADDRESS_EMAILADDRESS As String = Nothing
        Private _CUSTOMIDENTIFIER As String = Nothing
        Private _SEQUENCE As System.Nullable(Of Integer) = Nothing
        Private _ADDRESS_CART As String = Nothing
        Private _ADDRESS_DPC As String = Nothing
        Private _ADDRESS_LOT As String = Nothing
        ''' <summary>
        ''' MonthDay fields start from a four-character literal through MonthDay's conversion from
        ''' String, in the same way as the FuzzyDate fields.
        ''' </summary>
        Private _ADDRESS_STARTDATE As MonthDay = "0000"
        Private _ADDRESS_ENDDATE As MonthDay = "0000"
        Private _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYSALUTATION_NAMEFORMATTYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As System.Nullable(Of Guid) = Nothing
        ''' <summary>
        ''' Starts False, so a row is treated as living unless the flag is set, and the paired
        ''' DECEASEDDATE keeps its literal default whether or not this flag changes.
        ''' </summary>
        Private _ISDECEASED As System.Nullable(Of Boolean) = False
        Private _DECEASEDDATE As FuzzyDate = "00000000"
        Private _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As System.Nullable(Of Guid) = Nothing
        Private _EDUCATIONALHISTORY_ISPRIMARYRECORD As System.Nullable(Of Boolean) = False
        Private _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
        ''' <summary>
        ''' The String literal is converted implicitly to the Integer 0, so the class year starts at
        ''' 0 and not Nothing. The preferred class year below is set up in the same way.
        ''' </summary>
        Private _EDUCATIONALHISTORY_CLASSOF As System.Nullable(Of Integer) = "0"
        Private _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As System.Nullable(Of Guid) = Nothing
        Private _EDUCATIONALHISTORY_STARTDATE As FuzzyDate = "00000000"
        Private _SPOUSEID As System.Nullable(Of Guid) = Nothing
        Private _SPOUSE_RELATIONSHIPTYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _SPOUSE_RECIPROCALTYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _SPOUSE_KEYNAME As String = Nothing
        Private _SPOUSE_FIRSTNAME As String = Nothing
        Private _SPOUSE_MIDDLENAME As String = Nothing
        Private _SPOUSE_MAIDENNAME As String = Nothing
        Private _SPOUSE_NICKNAME As String = Nothing
        Private _SPOUSE_TITLECODEID As System.Nullable(Of Guid) = Nothing
        Private _SPOUSE_SUFFIXCODEID As System.Nullable(Of Guid) = Nothing
        Private _SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES = SPOUSE_GENDERCODEVALUES.Unknown
        Private _SPOUSE_BIRTHDATE As FuzzyDate = "00000000"
        Private _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _SPOUSE_EMAILADDRESS_EMAILADDRESS As String = Nothing
        ''' <summary>
        ''' The three spouse copy flags are the only Boolean fields that start True, so address,
        ''' phone and email are copied to the spouse unless a caller turns a flag off.
        ''' </summary>
        Private _SPOUSE_COPY_ADDRESS As System.Nullable(Of Boolean) = True
        Private _SPOUSE_COPY_PHONENUMBER As System.Nullable(Of Boolean) = True
        Private _SPOUSE_COPY_EMAILADDRESS As System.Nullable(Of Boolean) = True
        Private _PRIMARYBUSINESSID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_RECIPROCALTYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_KEYNAME As String = Nothing
        Private _PRIMARYBUSINESS_PHONE_PHONETYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_PHONE_NUMBER As String = Nothing
        Private _PRIMARYBUSINESS_PHONE_COUNTRYID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As String = Nothing
        Private _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_ADDRESS_COUNTRYID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As String = Nothing
        Private _PRIMARYBUSINESS_ADDRESS_CITY As String = Nothing
        Private _PRIMARYBUSINESS_ADDRESS_STATEID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_ADDRESS_POSTCODE As String = Nothing
        Private _PRIMARYBUSINESS_ADDRESS_CART As String = Nothing
        Private _PRIMARYBUSINESS_ADDRESS_DPC As String = Nothing
        Private _PRIMARYBUSINESS_ADDRESS_LOT As String = Nothing
        Private _PRIMARYBUSINESS_ADDRESS_DONOTMAIL As System.Nullable(Of Boolean) = False
        Private _PRIMARYBUSINESS_INDUSTRYCODEID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_NUMEMPLOYEES As System.Nullable(Of Integer) = 0
        Private _PRIMARYBUSINESS_NUMSUBSIDIARIES As System.Nullable(Of Integer) = 0
        Private _PRIMARYBUSINESS_WEBADDRESS As String = Nothing
        Private _PRIMARYBUSINESS_PARENTCORPID As System.Nullable(Of Guid) = Nothing
        Public CONSTITUENCY As CONSTITUENCY_DATAITEM()
        Public INTEREST As INTEREST_DATAITEM()
        Private _CONSTIT_SECURITY_ATTRIBUTEID As System.Nullable(Of Guid) = Nothing
        Private _GROUPTYPEID As System.Nullable(Of Guid) = Nothing
        Private _GROUPSTARTDATE As System.Nullable(Of Date) = Nothing
        Private _GROUPDESCRIPTION As String = Nothing
        Public GROUPMEMBERS As GROUPMEMBERS_DATAITEM()
        Private _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As System.Nullable(Of Guid) = Nothing
        Private _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As System.Nullable(Of Guid) = Nothing
        Private _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As System.Nullable(Of Guid) = Nothing
        Private _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As System.Nullable(Of Guid) = Nothing
        Private _EDUCATIONALHISTORY_PREFERREDCLASSYEAR As System.Nullable(Of Integer) = "0"
        Private _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As System.Nullable(Of Guid) = Nothing
        Private _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As FuzzyDate = "00000000"
        Private _EDUCATIONALHISTORY_COMMENT As String = Nothing
        Public AFFILIATEDADDITIONALINFORMATION As AFFILIATEDADDITIONALINFORMATION_DATAITEM()
        Public UNAFFILIATEDADDITIONALINFORMATION As UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()
        Public EDUCATIONALINVOLVEMENT As EDUCATIONALINVOLVEMENT_DATAITEM()
        Private _EDUCATIONALHISTORY_DATEGRADUATED As FuzzyDate = "00000000"
        Private _EDUCATIONALHISTORY_DATELEFT As FuzzyDate = "00000000"
        Private _EDUCATIONALHISTORY_LEVELCODEID As System.Nullable(Of Guid) = Nothing
        Private _EDUCATIONALHISTORY_REASONCODEID As System.Nullable(Of Guid) = Nothing
        Private _ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of Guid) = Nothing
        Public ALTERNATELOOKUPIDS As ALTERNATELOOKUPIDS_DATAITEM()
        ''' <summary>
        ''' Unlike most Boolean fields here, both primary-organization flags start as Nothing, so
        ''' code that reads them must allow for a missing value as well as True and False.
        ''' </summary>
        Private _PRIMARYBUSINESS_ISPRIMARYORGANIZATION As System.Nullable(Of Boolean) = Nothing
        Private _ISPRIMARYORGANIZATION As System.Nullable(Of Boolean) = Nothing
        Private _CONSTITUENT_SITEID As System.Nullable(Of Guid) = Nothing
        Public TAXDECLARATIONS As TAXDECLARATIONS_DATAITEM()
        Private _ADDRESS_HISTORICALSTARTDATE As System.Nullable(Of Date) = Nothing
        Private _PRIMARYMEMBER_COPYCONTACTINFO As System.Nullable(Of Boolean) = Nothing
        Private _PRIMARYBUSINESS_JOBTITLE As String = Nothing
        Private _PRIMARYBUSINESS_JOBCATEGORYCODEID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_CAREERLEVELCODEID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID As System.Nullable(Of Guid) = Nothing
        Private _TITLE2CODEID As System.Nullable(Of Guid) = Nothing
        Private _SUFFIX2CODEID As System.Nullable(Of Guid) = Nothing
        Private _SPOUSE_TITLE2CODEID As System.Nullable(Of Guid) = Nothing
        Private _SPOUSE_SUFFIX2CODEID As System.Nullable(Of Guid) = Nothing
        Public SOLICITCODES As SOLICITCODES_DATAITEM()
        Private _PRIMARYBUSINESS_JOBDIVISION As String = Nothing
        Private _PRIMARYBUSINESS_JOBDEPARTMENT As String = Nothing
        Private _PRIMARYBUSINESS_JOBSCHEDULECODEID As System.Nullable(Of Guid) = Nothing
        Private _SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Nullable(Of Guid) = Nothing
        Private _SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As System.Nullable(Of Guid) = Nothing
        Private _ETHNICITYCODEID As System.Nullable(Of Guid) = Nothing
        Private _RELIGIONCODEID As System.Nullable(Of Guid) = Nothing
        Private _TARGETCODEID As System.Nullable(Of Guid) = Nothing
        Private _INCOMECODEID As System.Nullable(Of Guid) = Nothing
        Private _BIRTHPLACE As String = Nothing
        Private _PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = False
        ''' <summary>
        ''' The four soft-credit match factors are plain Decimal values, not Nullable, starting at
        ''' 100, so they always hold a number even when the matching relationship-exists flag is
        ''' False.
        ''' </summary>
        Private _PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
        Private _PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = False
        Private _PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
        Private _PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _EMAILADDRESS_STARTDATE As System.Nullable(Of Date) = Nothing
        Private _SPOUSE_EMAILADDRESS_STARTDATE As System.Nullable(Of Date) = Nothing
        Private _PRIMARYBUSINESS_EMAILADDRESS_STARTDATE As System.Nullable(Of Date) = Nothing
        Private _SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = False
        Private _SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
        Private _SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = False
        Private _SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
        Private _SPOUSE_PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of Guid) = Nothing
        Private _SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of Guid) = Nothing

        ''' <summary>
        ''' Builds an empty form whose members keep their field initializers, for callers that fill
        ''' in the properties themselves.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Fills the form from a data form load reply. Only the reply's DataFormItem is read. The
        ''' request parameter is accepted but never read here.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New()
            ' If the reply or its DataFormItem is Nothing, SetValues is skipped and every member
            ' keeps its initializer, so a missing reply gives a default form instead of an error
            ' at this point.
            If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Passes the item straight to SetValues with no Nothing check. Unlike the reply
        ''' constructor, this one leaves the handling of a null item to SetValues.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New()
            Me.SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Takes the data form item as serialized XML text and hands it to
        ''' SetValuesFromDataFormItem, so parsing and any parse errors happen inside that call
        ''' during construction.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

#Region "Control Properties"

        'ISORGANIZATION
        Public Property ISORGANIZATION() As ISORGANIZATIONVALUES
            Get
                ' Returns the stored choice unchanged. No value is worked out from other fields.
                Return _ISORGANIZATION
            End Get
            Set(ByVal Value As ISORGANIZATIONVALUES)
                ' Stores any enum value without a range check, so a value cast from an integer
                ' outside the defined members is kept as is.
                _ISORGANIZATION = Value
            End Set
        End Property

        'KEYNAME
        Public Property KEYNAME() As String
            Get
                ' Returns the stored key name, which is Nothing until it is set or loaded.
                Return _KEYNAME
            End Get
            Set(ByVal Value As String)
                ' Accepts Nothing, empty or any length of text without trimming or validation, so
                ' callers are responsible for any rules about the key name.
                _KEYNAME = Value
            End Set
        End Property

#End Region 'Control Properties

    End Class

End Namespace
