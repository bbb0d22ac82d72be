Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentBatchRow

    Partial Public NotInheritable Class ConstituentBatchRowEditForm10Data
        Inherits EditFormData

        ''' <summary>
        ''' The key name of the business organization.
        ''' </summary>
        ''' <remarks>Is not used to create a constituent, only to init the simplelist of matching organizations.</remarks>
        Public Property PRIMARYBUSINESS_KEYNAME As String

        ''' <summary>
        ''' Identifies the organization's phone type. Defaults to Phone.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As Guid?

        ''' <summary>
        ''' Identifies the organization's phone number. Is translated to ContactNumber in the constituent form. Defaults to an empty string.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PHONE_NUMBER As String

        ''' <summary>
        ''' Identifies the organization's phone country.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PHONE_COUNTRYID As Guid?

        ''' <summary>
        ''' Identifies the email address type of the organization.
        ''' </summary>
        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As Guid?

        ''' <summary>
        ''' Identifies the organization's email address. Defaults to an empty string.
        ''' </summary>
        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As String

        ''' <summary>
        ''' Identifies the organization's address type. Defaults to Business.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As Guid?

        ''' <summary>
        ''' Identifies the organization's address country.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As Guid?

        ''' <summary>
        ''' Identifies the organization's address text.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As String

        ''' <summary>
        ''' Identifies the organization's city.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_CITY As String

        ''' <summary>
        ''' Identifies the organization's state.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_STATEID As Guid?

        ''' <summary>
        ''' Identifies the organization's post code.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As String

        ''' <summary>
        ''' Identifies the organization's cart.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_CART As String

        ''' <summary>
        ''' Identifies the organization's dpc.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_DPC As String

        ''' <summary>
        ''' Identifies the organization's lot.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_LOT As String

        ''' <summary>
        ''' Identifies the organization's do not mail flag.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As Boolean?

        ''' <summary>
        ''' Identifies the primary organization's Industry.
        ''' </summary>
        Public Property PRIMARYBUSINESS_INDUSTRYCODEID As Guid?

        ''' <summary>
        ''' Identifies the primary organization's number of employees.
        ''' </summary>
        Public Property PRIMARYBUSINESS_NUMEMPLOYEES As Integer?

        ''' <summary>
        ''' Identifies the primary organization's number of subsidiaries.
        ''' </summary>
        Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As Integer?

        ''' <summary>
        ''' Identifies the primary organization's website address.
        ''' </summary>
        Public Property PRIMARYBUSINESS_WEBADDRESS As String

        ''' <summary>
        ''' Identifies the organization's parent corporation.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PARENTCORPID As Guid?

        ''' <summary>
        ''' Identifies the security attribute of the constituent
        ''' </summary>
        Public Property CONSTIT_SECURITY_ATTRIBUTEID As Guid?

        ''' <summary>
        ''' Identifies the constituent's attribute type.
        ''' </summary>
        Public Property GROUPTYPEID As Guid?

        ''' <summary>
        ''' Identifies the constituent's attribute start date.
        ''' </summary>
        Public Property GROUPSTARTDATE As Date?

        ''' <summary>
        ''' Identifies the constituent's attribute description.
        ''' </summary>
        Public Property GROUPDESCRIPTION As String

        ''' <summary>
        ''' Identifies the reason why a constituent's address will not be mailed.
        ''' </summary>
        Public Property ADDRESS_DONOTMAILREASONCODEID As Guid?

        ''' <summary>
        ''' Identifies the reason why the organization's address will not be mailed.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As Guid?

        ''' <summary>
        ''' Identifies the educational program associated with the constituent as defined in the academic catalog.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As Guid?

        ''' <summary>
        ''' Identifies the educational program associated with the constituent.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As Guid?

        ''' <summary>
        ''' Identifies the degree earned as defined in the academic catalog.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As Guid?

        ''' <summary>
        ''' Identifies the degree earned.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As Guid?

        ''' <summary>
        ''' Identifies the class year the constituent prefers to be associated with.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As Integer?

        ''' <summary>
        ''' Identifies the source of the constituent's educational information.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As Guid?

        ''' <summary>
        ''' Identifies the date of the constituent's educational information.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As FuzzyDate

        ''' <summary>
        ''' Identifies information about the constituent's education.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_COMMENT As String

        ''' <summary>
        '''  Identifies the date on which the constituent graduated from their educational program.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_DATEGRADUATED As FuzzyDate

        ''' <summary>
        ''' Identifies the date the constituent ceased to be associated with their educational program.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_DATELEFT As FuzzyDate

        ''' <summary>
        ''' Identifies the program level associated with the constituent.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_LEVELCODEID As Guid?

        ''' <summary>
        ''' Identifies the reason the constituent left the organization.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_REASONCODEID As Guid?

        ''' <summary>
        ''' Indicates whether the business is the constituent's primary organization. This property defaults to True.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As Boolean?

        ''' <summary>
        ''' Indicates whether the organzation to which the relationship refers is the constituent's primary organization.
        ''' </summary>
        Public Property [ISPRIMARYORGANIZATION] As Boolean?

        ''' <summary>
        ''' Determines the site of the constituent and will eventually be deprecated.
        ''' </summary>
        Public Property [CONSTITUENT_SITEID] As Guid?

        ''' <summary>
        ''' Set as historical address start date when historical address is overrided.
        ''' </summary>
        Public Property [ADDRESS_HISTORICALSTARTDATE] As Date?

        ''' <summary>
        ''' Identifies whether or not a job title, department, division, job category, career level, schedule, address, phone and email address can be copied to the spouse.
        '''  </summary>
        Public Property PRIMARYMEMBER_COPYCONTACTINFO As Boolean?

        ''' <summary>
        ''' Identifies the job title for the constituent's primary organization.
        ''' </summary>
        Public Property PRIMARYBUSINESS_JOBTITLE As String

        ''' <summary>
        ''' Identifies the job category code for the constituent's primary organization.
        ''' </summary>
        Public Property PRIMARYBUSINESS_JOBCATEGORYCODEID As Guid?

        ''' <summary>
        ''' Identifies the career level code for the constituent's primary organization.
        ''' </summary>
        Public Property PRIMARYBUSINESS_CAREERLEVELCODEID As Guid?

        ''' <summary>
        ''' Identifies the source code of the organization's address.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID As Guid?

        ''' <summary>
        ''' Identifies the second portion of the constituent's formal title. 
        ''' </summary>
        ''' <remarks>
        ''' For example, "Mr.", "Mrs.", "Dr."
        ''' </remarks>
        Public Property [TITLE2CODEID] As Guid?

        ''' <summary>
        ''' Identifies the second portion of the constituent's suffix.
        ''' </summary>
        ''' <remarks>
        ''' For example, "Sr.", "Jr."
        ''' </remarks>
        Public Property [SUFFIX2CODEID] As Guid?

        ''' <summary>
        ''' Identifies the second portion of the spouse's formal title.
        ''' </summary>
        Public Property [SPOUSE_TITLE2CODEID] As Guid?

        ''' <summary>
        ''' Identifies the second portion of the spouse's suffix.
        ''' </summary>
        Public Property [SPOUSE_SUFFIX2CODEID] As Guid?

        ''' <summary>
        ''' Identifies the division of the business for which the constituent works.
        ''' </summary>
        Public Property PRIMARYBUSINESS_JOBDIVISION As String

        ''' <summary>
        ''' Identifies the department for which the constituent works.
        ''' </summary>
        Public Property PRIMARYBUSINESS_JOBDEPARTMENT As String

        ''' <summary>
        ''' Identifies the schedule of the constituent's employment status.
        ''' </summary>
        Public Property PRIMARYBUSINESS_JOBSCHEDULECODEID As Guid?

        ''' <summary>
        ''' Identifies the relationship type of the constituent's spouse.
        ''' </summary>
        ''' <remarks>The value is blank for individuals, and defaults to "Spouse" for married couples.</remarks>
        Public Property [SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST] As Guid?

        ''' <summary>
        ''' Identifies the reciprocal relationship of the constituent's spouse.
        ''' </summary>
        ''' <remarks>The value is blank for individuals, and defaults to "Spouse" for married couples.</remarks>
        Public Property [SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST] As Guid?

        ''' <summary>
        ''' These are the relationship and reciprocal type for the primary business. They parallel
        ''' the spouse pair above and use the same SIMPLELIST suffix.
        ''' </summary>
        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As Guid?
        ''' <summary>
        ''' This pairs with PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST, and the two are set
        ''' together as one relationship.
        ''' </summary>
        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As Guid?
        ''' <summary>
        ''' The square brackets only escape the identifier, so the property name is the same without
        ''' them. Code IDs are Guid?, so Nothing means no code was chosen.
        ''' </summary>
        Public Property [ETHNICITYCODEID] As Guid?
        Public Property [RELIGIONCODEID] As Guid?
        Public Property [TARGETCODEID] As Guid?
        Public Property [INCOMECODEID] As Guid?
        Public Property [BIRTHPLACE] As String
        ''' <summary>
        ''' This is Nothing when not set, and is distinct from False. Its match factor is not
        ''' nullable and cannot carry that distinction.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean?
        ''' <summary>
        ''' This factor is a plain Decimal, while its paired EXISTS flag is nullable. An unset
        ''' factor therefore reads as 0, so a zero here cannot be told apart from a value that was
        ''' never supplied.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As Decimal
        Public Property PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean?
        ''' <summary>
        ''' Like the primary factor, this is a non-nullable Decimal that defaults to 0 when nothing
        ''' is assigned, even when the reciprocal EXISTS flag is Nothing.
        ''' </summary>
        Public Property PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
        ''' <summary>
        ''' The recognition type for the primary side of the business soft credit. It is Nothing
        ''' when no type is chosen.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID As Guid?
        ''' <summary>
        ''' The recognition type for the reciprocal side of the business soft credit.
        ''' </summary>
        Public Property PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID As Guid?
        ''' <summary>
        ''' The email start dates are Date?, so Nothing means no start date was given, not a default
        ''' date.
        ''' </summary>
        Public Property [EMAILADDRESS_STARTDATE] As Date?
        Public Property [SPOUSE_EMAILADDRESS_STARTDATE] As Date?
        Public Property PRIMARYBUSINESS_EMAILADDRESS_STARTDATE As Date?
        ''' <summary>
        ''' This is the spouse counterpart of PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
        ''' and is nullable in the same way.
        ''' </summary>
        Public Property [SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS] As Boolean?
        ''' <summary>
        ''' The spouse match factors follow the same pattern as the primary business ones. A Decimal
        ''' that defaults to 0 sits next to a Boolean? flag that can be Nothing.
        ''' </summary>
        Public Property [SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR] As Decimal
        Public Property [SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS] As Boolean?
        ''' <summary>
        ''' This reads as 0 when it is left unassigned, whatever
        ''' SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS holds.
        ''' </summary>
        Public Property [SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR] As Decimal
        ''' <summary>
        ''' These are the spouse recognition types for the primary and reciprocal sides, with
        ''' Nothing meaning none chosen.
        ''' </summary>
        Public Property [SPOUSE_PRIMARYRECOGNITIONTYPECODEID] As Guid?
        Public Property [SPOUSE_RECIPROCALRECOGNITIONTYPECODEID] As Guid?

        ''' <summary>
        ''' Ties these values to the spec of ConstituentBatchRowEditForm10. If this class is reused
        ''' for another form, this must return that form's SpecId, or the values are sent against
        ''' the wrong form definition.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return ConstituentBatchRowEditForm10.SpecId
            End Get
        End Property

        ''' <summary>
        ''' This override adds no values of its own. What the item holds, and so what gets saved,
        ''' depends entirely on BuildDataFormItemForSave.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

    End Class

End Namespace
