' Turns workflow inputs into a submission for the individual-record add form. Each InArgument
' property matches one field of EducationIndividualRecordAddDataFormData by name and type.
' AssignValuesToFormData copies the bound arguments into a form data object passed in by the base
' class. ExecuteDataFormLoad gets the form's load data from the web API client class through the
' given provider. Unbound arguments are skipped rather than written as empty, so a caller that
' binds only a few arguments changes only those fields.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent

Namespace AddForms.Constituent

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Partial Public NotInheritable Class EducationIndividualRecordAddDataForm
    Inherits AddForm(Of EducationIndividualRecordAddDataFormData)

        ''' <summary>
        ''' Each argument's type equals the type of the same-named property on the form data. That
        ''' is what lets AssignValuesToFormData assign Get(context) with no conversion. Changing a
        ''' type here without changing the data class breaks that assignment.
        ''' </summary>
        Public Property LASTNAME As InArgument(Of String)
        Public Property FIRSTNAME As InArgument(Of String)
        Public Property MIDDLENAME As InArgument(Of String)
        ''' <summary>
        ''' Nullable Guid arguments let a bound expression yield Nothing. That Nothing is then
        ''' copied into the form data, not skipped.
        ''' </summary>
        Public Property TITLECODEID As InArgument(Of Guid?)
        Public Property SUFFIXCODEID As InArgument(Of Guid?)
        Public Property NICKNAME As InArgument(Of String)
        Public Property MAIDENNAME As InArgument(Of String)
        ''' <summary>
        ''' FuzzyDate comes from the imported platform namespace and is passed through as is, with
        ''' no conversion to or from DateTime.
        ''' </summary>
        Public Property BIRTHDATE As InArgument(Of FuzzyDate)
        ''' <summary>
        ''' The enum types are nested in the form data class. GENDERCODE uses GENDERCODEVALUES,
        ''' while SPOUSE_GENDERCODE further down uses the separate SPOUSE_GENDERCODEVALUES, so the
        ''' two arguments are distinct types even though they look alike.
        ''' </summary>
        Public Property GENDERCODE As InArgument(Of EducationIndividualRecordAddDataFormData.GENDERCODEVALUES)
        Public Property MARITALSTATUSCODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' The ADDRESS_ arguments are not contiguous. More ADDRESS_ fields (validation, county,
        ''' district, certification, info source) are declared further down, after the organization
        ''' group. Anyone looking for every address input must check both places.
        ''' </summary>
        Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of Guid?)
        Public Property ADDRESS_COUNTRYID As InArgument(Of Guid?)
        Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
        Public Property ADDRESS_CITY As InArgument(Of String)
        Public Property ADDRESS_STATEID As InArgument(Of Guid?)
        Public Property ADDRESS_POSTCODE As InArgument(Of String)
        Public Property ADDRESS_DONOTMAIL As InArgument(Of Boolean?)
        Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' Two phone slots and one email slot are separate flat arguments, not a collection. Each
        ''' type code is paired with its own number or address, and the pair is copied
        ''' independently.
        ''' </summary>
        Public Property PHONE_PHONETYPECODEID As InArgument(Of Guid?)
        Public Property PHONE_NUMBER As InArgument(Of String)
        Public Property PHONE2_PHONETYPECODEID As InArgument(Of Guid?)
        Public Property PHONE2_NUMBER As InArgument(Of String)
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
        Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
        ''' <summary>
        ''' This is a Boolean?, so a bound expression can supply True, False or Nothing. All three
        ''' are copied as given.
        ''' </summary>
        Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Boolean?)
        ''' <summary>
        ''' The spouse inputs include both EXISTINGSPOUSE with SPOUSEID and the SPOUSE_ name and
        ''' detail fields. Nothing in this class checks that they agree. Every bound one is copied,
        ''' whichever combination is bound.
        ''' </summary>
        Public Property EXISTINGSPOUSE As InArgument(Of Boolean?)
        Public Property SPOUSEID As InArgument(Of Guid?)
        Public Property SPOUSE_LASTNAME As InArgument(Of String)
        Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
        Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
        Public Property SPOUSE_TITLECODEID As InArgument(Of Guid?)
        Public Property SPOUSE_SUFFIXCODEID As InArgument(Of Guid?)
        Public Property SPOUSE_NICKNAME As InArgument(Of String)
        Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
        Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
        Public Property SPOUSE_GENDERCODE As InArgument(Of EducationIndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES)
        Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
        Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of Guid?)
        Public Property SPOUSE_STARTDATE As InArgument(Of DateTime?)
        Public Property COPYPRIMARYINFORMATION As InArgument(Of Boolean?)
        ''' <summary>
        ''' The soft-credit inputs mix nullable flags with non-nullable factors. The flags can be
        ''' copied as Nothing, but the factors always carry a number when bound.
        ''' </summary>
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
        ''' <summary>
        ''' This is plain Decimal, not Decimal?, so a bound expression always produces a number. The
        ''' only way to leave the form data's value untouched is to leave the argument unbound.
        ''' </summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        ''' <summary>
        ''' The organization group follows the same shape as the spouse group. It has
        ''' EXISTINGORGANIZATION with ORGANIZATIONID, followed by ORGANIZATION_ name, address, phone
        ''' and relationship fields. They are all copied independently when bound.
        ''' </summary>
        Public Property EXISTINGORGANIZATION As InArgument(Of Boolean?)
        Public Property ORGANIZATIONID As InArgument(Of Guid?)
        Public Property ORGANIZATION_NAME As InArgument(Of String)
        Public Property ORGANIZATION_ADDRESSTYPECODEID As InArgument(Of Guid?)
        Public Property ORGANIZATION_COUNTRYID As InArgument(Of Guid?)
        Public Property ORGANIZATION_ADDRESSBLOCK As InArgument(Of String)
        Public Property ORGANIZATION_CITY As InArgument(Of String)
        Public Property ORGANIZATION_STATEID As InArgument(Of Guid?)
        Public Property ORGANIZATION_POSTCODE As InArgument(Of String)
        Public Property ORGANIZATION_DONOTMAIL As InArgument(Of Boolean?)
        Public Property ORGANIZATION_DONOTMAILREASONCODEID As InArgument(Of Guid?)
        Public Property ORGANIZATION_PHONETYPECODEID As InArgument(Of Guid?)
        Public Property ORGANIZATION_NUMBER As InArgument(Of String)
        Public Property ORGANIZATION_RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
        Public Property ORGANIZATION_RECIPROCALTYPECODEID As InArgument(Of Guid?)
        Public Property ORGANIZATION_STARTDATE As InArgument(Of DateTime?)
        Public Property ORGANIZATION_ENDDATE As InArgument(Of DateTime?)
        ''' <summary>
        ''' The contact, position, matching-gift and recognition arguments each map to the
        ''' same-named form data field. No argument here depends on another.
        ''' </summary>
        Public Property ISCONTACT As InArgument(Of Boolean?)
        Public Property CONTACTTYPECODEID As InArgument(Of Guid?)
        Public Property ISPRIMARYCONTACT As InArgument(Of Boolean?)
        Public Property POSITION As InArgument(Of String)
        Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Boolean?)
        Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)
        Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' Address validation inputs for the primary address start here; a second, parallel set for
        ''' the organization address follows. Because each field is copied on its own, setting only
        ''' some of them changes only those fields.
        ''' </summary>
        Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of Boolean?)
        Public Property ADDRESS_DPC As InArgument(Of String)
        Public Property ADDRESS_CART As InArgument(Of String)
        Public Property ADDRESS_LOT As InArgument(Of String)
        Public Property ADDRESS_COUNTYCODEID As InArgument(Of Guid?)
        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of DateTime?)
        Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)
        ''' <summary>
        ''' Certification data is an Integer?, the only integer input. A bound Nothing clears the
        ''' field, and a bound number such as 3 is stored as 3.
        ''' </summary>
        Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of Integer?)
        Public Property ORGANIZATION_OMITFROMVALIDATION As InArgument(Of Boolean?)
        Public Property ORGANIZATION_DPC As InArgument(Of String)
        Public Property ORGANIZATION_CART As InArgument(Of String)
        Public Property ORGANIZATION_LOT As InArgument(Of String)
        Public Property ORGANIZATION_COUNTYCODEID As InArgument(Of Guid?)
        Public Property ORGANIZATION_CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)
        Public Property ORGANIZATION_LASTVALIDATIONATTEMPTDATE As InArgument(Of DateTime?)
        Public Property ORGANIZATION_VALIDATIONMESSAGE As InArgument(Of String)
        Public Property ORGANIZATION_CERTIFICATIONDATA As InArgument(Of Integer?)
        ''' <summary>
        ''' The remaining arguments were appended after the two validation groups. They cover
        ''' household copying, job details, info sources, the second title and suffix codes, and the
        ''' site flag.
        ''' </summary>
        Public Property ISSPOUSERELATIONSHIP As InArgument(Of Boolean?)
        Public Property HOUSEHOLDCOPYPRIMARYCONTACTINFO As InArgument(Of Boolean?)
        Public Property JOBCATEGORYCODEID As InArgument(Of Guid?)
        Public Property CAREERLEVELCODEID As InArgument(Of Guid?)
        Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of Guid?)
        Public Property ORGANIZATION_INFOSOURCECODEID As InArgument(Of Guid?)
        Public Property TITLE2CODEID As InArgument(Of Guid?)
        Public Property SUFFIX2CODEID As InArgument(Of Guid?)
        Public Property SPOUSE_TITLE2CODEID As InArgument(Of Guid?)
        Public Property SPOUSE_SUFFIX2CODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' This is the last declared argument. Its copy line is also the last one in
        ''' AssignValuesToFormData.
        ''' </summary>
        Public Property SKIP_ADDING_SITES As InArgument(Of Boolean?)

        ''' <summary>
        ''' Copies bound arguments into fd, with one line per declared property in declaration
        ''' order. Each line tests InArgument.Expression, which is Nothing when no expression is
        ''' bound; it does not test the value. For example, if TITLECODEID is unbound,
        ''' fd.TITLECODEID keeps whatever it held. If TITLECODEID is bound to an expression that
        ''' returns Nothing, fd.TITLECODEID becomes Nothing. Get(context) evaluates the argument
        ''' within the running activity, so this must be called with the live CodeActivityContext.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As EducationIndividualRecordAddDataFormData)

            ' Lines are independent of one another, so their order does not affect the result. No
            ' field is read after it is written.
            If (Me.LASTNAME.Expression IsNot Nothing) Then fd.LASTNAME = Me.LASTNAME.Get(context)
            If (Me.FIRSTNAME.Expression IsNot Nothing) Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            If (Me.MIDDLENAME.Expression IsNot Nothing) Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
            If (Me.TITLECODEID.Expression IsNot Nothing) Then fd.TITLECODEID = Me.TITLECODEID.Get(context)
            If (Me.SUFFIXCODEID.Expression IsNot Nothing) Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
            If (Me.NICKNAME.Expression IsNot Nothing) Then fd.NICKNAME = Me.NICKNAME.Get(context)
            If (Me.MAIDENNAME.Expression IsNot Nothing) Then fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
            If (Me.BIRTHDATE.Expression IsNot Nothing) Then fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
            If (Me.GENDERCODE.Expression IsNot Nothing) Then fd.GENDERCODE = Me.GENDERCODE.Get(context)
            If (Me.MARITALSTATUSCODEID.Expression IsNot Nothing) Then fd.MARITALSTATUSCODEID = Me.MARITALSTATUSCODEID.Get(context)
            ' Address lines copy field by field, so a caller can bind ADDRESS_CITY alone and leave
            ' the rest of fd's address as it was.
            If (Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing) Then fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
            If (Me.ADDRESS_COUNTRYID.Expression IsNot Nothing) Then fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
            If (Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing) Then fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
            If (Me.ADDRESS_CITY.Expression IsNot Nothing) Then fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
            If (Me.ADDRESS_STATEID.Expression IsNot Nothing) Then fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
            If (Me.ADDRESS_POSTCODE.Expression IsNot Nothing) Then fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
            If (Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing) Then fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
            If (Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing) Then fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
            If (Me.PHONE_PHONETYPECODEID.Expression IsNot Nothing) Then fd.PHONE_PHONETYPECODEID = Me.PHONE_PHONETYPECODEID.Get(context)
            If (Me.PHONE_NUMBER.Expression IsNot Nothing) Then fd.PHONE_NUMBER = Me.PHONE_NUMBER.Get(context)
            If (Me.PHONE2_PHONETYPECODEID.Expression IsNot Nothing) Then fd.PHONE2_PHONETYPECODEID = Me.PHONE2_PHONETYPECODEID.Get(context)
            If (Me.PHONE2_NUMBER.Expression IsNot Nothing) Then fd.PHONE2_NUMBER = Me.PHONE2_NUMBER.Get(context)
            If (Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing) Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            If (Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing) Then fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
            If (Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing) Then fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
            ' EXISTINGSPOUSE and SPOUSEID are copied without any cross-check. For example, binding
            ' SPOUSEID while leaving EXISTINGSPOUSE unbound still writes SPOUSEID.
            If (Me.EXISTINGSPOUSE.Expression IsNot Nothing) Then fd.EXISTINGSPOUSE = Me.EXISTINGSPOUSE.Get(context)
            If (Me.SPOUSEID.Expression IsNot Nothing) Then fd.SPOUSEID = Me.SPOUSEID.Get(context)
            If (Me.SPOUSE_LASTNAME.Expression IsNot Nothing) Then fd.SPOUSE_LASTNAME = Me.SPOUSE_LASTNAME.Get(context)
            If (Me.SPOUSE_FIRSTNAME.Expression IsNot Nothing) Then fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
            If (Me.SPOUSE_MIDDLENAME.Expression IsNot Nothing) Then fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
            If (Me.SPOUSE_TITLECODEID.Expression IsNot Nothing) Then fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
            If (Me.SPOUSE_SUFFIXCODEID.Expression IsNot Nothing) Then fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
            If (Me.SPOUSE_NICKNAME.Expression IsNot Nothing) Then fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
            If (Me.SPOUSE_MAIDENNAME.Expression IsNot Nothing) Then fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
            If (Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing) Then fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
            If (Me.SPOUSE_GENDERCODE.Expression IsNot Nothing) Then fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
            If (Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing) Then fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
            If (Me.SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing) Then fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
            If (Me.SPOUSE_STARTDATE.Expression IsNot Nothing) Then fd.SPOUSE_STARTDATE = Me.SPOUSE_STARTDATE.Get(context)
            If (Me.COPYPRIMARYINFORMATION.Expression IsNot Nothing) Then fd.COPYPRIMARYINFORMATION = Me.COPYPRIMARYINFORMATION.Get(context)
            If (Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing) Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            ' Get returns a Decimal that is assigned directly. For example, an argument bound to
            ' 0.5D writes 0.5, and an unbound argument leaves fd's current factor in place.
            If (Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing) Then fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            If (Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing) Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If (Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing) Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            ' The organization block starts here, mirroring the spouse block: an existence flag,
            ' an id, then the ORGANIZATION_ details.
            If (Me.EXISTINGORGANIZATION.Expression IsNot Nothing) Then fd.EXISTINGORGANIZATION = Me.EXISTINGORGANIZATION.Get(context)
            If (Me.ORGANIZATIONID.Expression IsNot Nothing) Then fd.ORGANIZATIONID = Me.ORGANIZATIONID.Get(context)
            If (Me.ORGANIZATION_NAME.Expression IsNot Nothing) Then fd.ORGANIZATION_NAME = Me.ORGANIZATION_NAME.Get(context)
            If (Me.ORGANIZATION_ADDRESSTYPECODEID.Expression IsNot Nothing) Then fd.ORGANIZATION_ADDRESSTYPECODEID = Me.ORGANIZATION_ADDRESSTYPECODEID.Get(context)
            If (Me.ORGANIZATION_COUNTRYID.Expression IsNot Nothing) Then fd.ORGANIZATION_COUNTRYID = Me.ORGANIZATION_COUNTRYID.Get(context)
            If (Me.ORGANIZATION_ADDRESSBLOCK.Expression IsNot Nothing) Then fd.ORGANIZATION_ADDRESSBLOCK = Me.ORGANIZATION_ADDRESSBLOCK.Get(context)
            If (Me.ORGANIZATION_CITY.Expression IsNot Nothing) Then fd.ORGANIZATION_CITY = Me.ORGANIZATION_CITY.Get(context)
            If (Me.ORGANIZATION_STATEID.Expression IsNot Nothing) Then fd.ORGANIZATION_STATEID = Me.ORGANIZATION_STATEID.Get(context)
            If (Me.ORGANIZATION_POSTCODE.Expression IsNot Nothing) Then fd.ORGANIZATION_POSTCODE = Me.ORGANIZATION_POSTCODE.Get(context)
            If (Me.ORGANIZATION_DONOTMAIL.Expression IsNot Nothing) Then fd.ORGANIZATION_DONOTMAIL = Me.ORGANIZATION_DONOTMAIL.Get(context)
            If (Me.ORGANIZATION_DONOTMAILREASONCODEID.Expression IsNot Nothing) Then fd.ORGANIZATION_DONOTMAILREASONCODEID = Me.ORGANIZATION_DONOTMAILREASONCODEID.Get(context)
            If (Me.ORGANIZATION_PHONETYPECODEID.Expression IsNot Nothing) Then fd.ORGANIZATION_PHONETYPECODEID = Me.ORGANIZATION_PHONETYPECODEID.Get(context)
            If (Me.ORGANIZATION_NUMBER.Expression IsNot Nothing) Then fd.ORGANIZATION_NUMBER = Me.ORGANIZATION_NUMBER.Get(context)
            If (Me.ORGANIZATION_RELATIONSHIPTYPECODEID.Expression IsNot Nothing) Then fd.ORGANIZATION_RELATIONSHIPTYPECODEID = Me.ORGANIZATION_RELATIONSHIPTYPECODEID.Get(context)
            If (Me.ORGANIZATION_RECIPROCALTYPECODEID.Expression IsNot Nothing) Then fd.ORGANIZATION_RECIPROCALTYPECODEID = Me.ORGANIZATION_RECIPROCALTYPECODEID.Get(context)
            If (Me.ORGANIZATION_STARTDATE.Expression IsNot Nothing) Then fd.ORGANIZATION_STARTDATE = Me.ORGANIZATION_STARTDATE.Get(context)
            If (Me.ORGANIZATION_ENDDATE.Expression IsNot Nothing) Then fd.ORGANIZATION_ENDDATE = Me.ORGANIZATION_ENDDATE.Get(context)
            If (Me.ISCONTACT.Expression IsNot Nothing) Then fd.ISCONTACT = Me.ISCONTACT.Get(context)
            If (Me.CONTACTTYPECODEID.Expression IsNot Nothing) Then fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
            If (Me.ISPRIMARYCONTACT.Expression IsNot Nothing) Then fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
            If (Me.POSITION.Expression IsNot Nothing) Then fd.POSITION = Me.POSITION.Get(context)
            If (Me.ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing) Then fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
            If (Me.RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing) Then fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            If (Me.PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing) Then fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
            ' The primary address validation fields are copied here, apart from the rest of the
            ' ADDRESS_ block. They follow the order in which the properties are declared.
            If (Me.ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing) Then fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
            If (Me.ADDRESS_DPC.Expression IsNot Nothing) Then fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
            If (Me.ADDRESS_CART.Expression IsNot Nothing) Then fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
            If (Me.ADDRESS_LOT.Expression IsNot Nothing) Then fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
            If (Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing) Then fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
            If (Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing) Then fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
            If (Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing) Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
            If (Me.ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing) Then fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
            ' Integer? is copied as is; a bound Nothing overwrites any value already in fd.
            If (Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing) Then fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
            If (Me.ORGANIZATION_OMITFROMVALIDATION.Expression IsNot Nothing) Then fd.ORGANIZATION_OMITFROMVALIDATION = Me.ORGANIZATION_OMITFROMVALIDATION.Get(context)
            If (Me.ORGANIZATION_DPC.Expression IsNot Nothing) Then fd.ORGANIZATION_DPC = Me.ORGANIZATION_DPC.Get(context)
            If (Me.ORGANIZATION_CART.Expression IsNot Nothing) Then fd.ORGANIZATION_CART = Me.ORGANIZATION_CART.Get(context)
            If (Me.ORGANIZATION_LOT.Expression IsNot Nothing) Then fd.ORGANIZATION_LOT = Me.ORGANIZATION_LOT.Get(context)
            If (Me.ORGANIZATION_COUNTYCODEID.Expression IsNot Nothing) Then fd.ORGANIZATION_COUNTYCODEID = Me.ORGANIZATION_COUNTYCODEID.Get(context)
            If (Me.ORGANIZATION_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing) Then fd.ORGANIZATION_CONGRESSIONALDISTRICTCODEID = Me.ORGANIZATION_CONGRESSIONALDISTRICTCODEID.Get(context)
            If (Me.ORGANIZATION_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing) Then fd.ORGANIZATION_LASTVALIDATIONATTEMPTDATE = Me.ORGANIZATION_LASTVALIDATIONATTEMPTDATE.Get(context)
            If (Me.ORGANIZATION_VALIDATIONMESSAGE.Expression IsNot Nothing) Then fd.ORGANIZATION_VALIDATIONMESSAGE = Me.ORGANIZATION_VALIDATIONMESSAGE.Get(context)
            If (Me.ORGANIZATION_CERTIFICATIONDATA.Expression IsNot Nothing) Then fd.ORGANIZATION_CERTIFICATIONDATA = Me.ORGANIZATION_CERTIFICATIONDATA.Get(context)
            ' This and the following lines cover the arguments declared after the validation
            ' groups, in the same order.
            If (Me.ISSPOUSERELATIONSHIP.Expression IsNot Nothing) Then fd.ISSPOUSERELATIONSHIP = Me.ISSPOUSERELATIONSHIP.Get(context)
            If (Me.HOUSEHOLDCOPYPRIMARYCONTACTINFO.Expression IsNot Nothing) Then fd.HOUSEHOLDCOPYPRIMARYCONTACTINFO = Me.HOUSEHOLDCOPYPRIMARYCONTACTINFO.Get(context)
            If (Me.JOBCATEGORYCODEID.Expression IsNot Nothing) Then fd.JOBCATEGORYCODEID = Me.JOBCATEGORYCODEID.Get(context)
            If (Me.CAREERLEVELCODEID.Expression IsNot Nothing) Then fd.CAREERLEVELCODEID = Me.CAREERLEVELCODEID.Get(context)
            If (Me.ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing) Then fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
            If (Me.ORGANIZATION_INFOSOURCECODEID.Expression IsNot Nothing) Then fd.ORGANIZATION_INFOSOURCECODEID = Me.ORGANIZATION_INFOSOURCECODEID.Get(context)
            If (Me.TITLE2CODEID.Expression IsNot Nothing) Then fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
            If (Me.SUFFIX2CODEID.Expression IsNot Nothing) Then fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
            If (Me.SPOUSE_TITLE2CODEID.Expression IsNot Nothing) Then fd.SPOUSE_TITLE2CODEID = Me.SPOUSE_TITLE2CODEID.Get(context)
            If (Me.SPOUSE_SUFFIX2CODEID.Expression IsNot Nothing) Then fd.SPOUSE_SUFFIX2CODEID = Me.SPOUSE_SUFFIX2CODEID.Get(context)
            ' A new argument declared after SKIP_ADDING_SITES needs its own copy line like this
            ' one. Otherwise it can be bound in the designer but is never read into fd.
            If (Me.SKIP_ADDING_SITES.Expression IsNot Nothing) Then fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)

        End Sub

        ''' <summary>
        ''' Produces the form's load data by delegating to the web API client class with the given
        ''' provider. The result is whatever that call returns.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As EducationIndividualRecordAddDataFormData

            ' The Global-qualified path is needed because, inside this class, the bare name
            ' EducationIndividualRecordAddDataForm resolves to this activity class itself, not to
            ' the imported web API client class that defines LoadData.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.EducationIndividualRecordAddDataForm.LoadData(provider)

        End Function

    End Class

End Namespace
