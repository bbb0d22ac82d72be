Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Namespace AddForms.Constituent
    '''<summary>
    '''Defines what form data should be assigned.
    '''</summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "EducationIndividualRecordAddDataForm (Assign Values)")> _
    Public NotInheritable Class EducationIndividualRecordAddDataFormAssignValues
        Inherits FormDataAssignValues(Of EducationIndividualRecordAddDataFormData)
        '''<summary>
        '''For field original name LASTNAME populates form data LASTNAME property with the supplied value.
        '''</summary>
        Public Property LASTNAME() As InArgument(Of String)
        '''<summary>
        '''For field original name FIRSTNAME populates form data FIRSTNAME property with the supplied value.
        '''</summary>
        Public Property FIRSTNAME() As InArgument(Of String)
        '''<summary>
        '''For field original name MIDDLENAME populates form data MIDDLENAME property with the supplied value.
        '''</summary>
        Public Property MIDDLENAME() As InArgument(Of String)
        '''<summary>
        '''For field original name TITLECODEID populates form data TITLECODEID property with the supplied value.
        '''</summary>
        Public Property TITLECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name SUFFIXCODEID populates form data SUFFIXCODEID property with the supplied value.
        '''</summary>
        Public Property SUFFIXCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name NICKNAME populates form data NICKNAME property with the supplied value.
        '''</summary>
        Public Property NICKNAME() As InArgument(Of String)
        '''<summary>
        '''For field original name MAIDENNAME populates form data MAIDENNAME property with the supplied value.
        '''</summary>
        Public Property MAIDENNAME() As InArgument(Of String)
        '''<summary>
        '''For field original name BIRTHDATE populates form data BIRTHDATE property with the supplied value.
        '''</summary>
        Public Property BIRTHDATE() As InArgument(Of FuzzyDate)
        '''<summary>
        '''For field original name GENDERCODE populates form data GENDERCODE property with the supplied value.
        '''</summary>
        Public Property GENDERCODE() As InArgument(Of EducationIndividualRecordAddDataFormData.GENDERCODEVALUES)
        '''<summary>
        '''For field original name MARITALSTATUSCODEID populates form data MARITALSTATUSCODEID property with the supplied value.
        '''</summary>
        Public Property MARITALSTATUSCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ADDRESS_ADDRESSTYPECODEID populates form data ADDRESS_ADDRESSTYPECODEID property with the supplied value.
        '''</summary>
        Public Property ADDRESS_ADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ADDRESS_COUNTRYID populates form data ADDRESS_COUNTRYID property with the supplied value.
        '''</summary>
        Public Property ADDRESS_COUNTRYID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ADDRESS_ADDRESSBLOCK populates form data ADDRESS_ADDRESSBLOCK property with the supplied value.
        '''</summary>
        Public Property ADDRESS_ADDRESSBLOCK() As InArgument(Of String)
        '''<summary>
        '''For field original name ADDRESS_CITY populates form data ADDRESS_CITY property with the supplied value.
        '''</summary>
        Public Property ADDRESS_CITY() As InArgument(Of String)
        '''<summary>
        '''For field original name ADDRESS_STATEID populates form data ADDRESS_STATEID property with the supplied value.
        '''</summary>
        Public Property ADDRESS_STATEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ADDRESS_POSTCODE populates form data ADDRESS_POSTCODE property with the supplied value.
        '''</summary>
        Public Property ADDRESS_POSTCODE() As InArgument(Of String)
        '''<summary>
        '''For field original name ADDRESS_DONOTMAIL populates form data ADDRESS_DONOTMAIL property with the supplied value.
        '''</summary>
        Public Property ADDRESS_DONOTMAIL() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name ADDRESS_DONOTMAILREASONCODEID populates form data ADDRESS_DONOTMAILREASONCODEID property with the supplied value.
        '''</summary>
        Public Property ADDRESS_DONOTMAILREASONCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name PHONE_PHONETYPECODEID populates form data PHONE_PHONETYPECODEID property with the supplied value.
        '''</summary>
        Public Property PHONE_PHONETYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name PHONE_NUMBER populates form data PHONE_NUMBER property with the supplied value.
        '''</summary>
        Public Property PHONE_NUMBER() As InArgument(Of String)
        '''<summary>
        '''For field original name PHONE2_PHONETYPECODEID populates form data PHONE2_PHONETYPECODEID property with the supplied value.
        '''</summary>
        Public Property PHONE2_PHONETYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name PHONE2_NUMBER populates form data PHONE2_NUMBER property with the supplied value.
        '''</summary>
        Public Property PHONE2_NUMBER() As InArgument(Of String)
        '''<summary>
        '''For field original name EMAILADDRESS_EMAILADDRESSTYPECODEID populates form data EMAILADDRESS_EMAILADDRESSTYPECODEID property with the supplied value.
        '''</summary>
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name EMAILADDRESS_EMAILADDRESS populates form data EMAILADDRESS_EMAILADDRESS property with the supplied value.
        '''</summary>
        Public Property EMAILADDRESS_EMAILADDRESS() As InArgument(Of String)
        '''<summary>
        '''For field original name SKIP_ADDING_SECURITYGROUPS populates form data SKIP_ADDING_SECURITYGROUPS property with the supplied value.
        '''</summary>
        Public Property SKIP_ADDING_SECURITYGROUPS() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name EXISTINGSPOUSE populates form data EXISTINGSPOUSE property with the supplied value.
        '''</summary>
        Public Property EXISTINGSPOUSE() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name SPOUSEID populates form data SPOUSEID property with the supplied value.
        '''</summary>
        Public Property SPOUSEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name SPOUSE_LASTNAME populates form data SPOUSE_LASTNAME property with the supplied value.
        '''</summary>
        Public Property SPOUSE_LASTNAME() As InArgument(Of String)
        '''<summary>
        '''For field original name SPOUSE_FIRSTNAME populates form data SPOUSE_FIRSTNAME property with the supplied value.
        '''</summary>
        Public Property SPOUSE_FIRSTNAME() As InArgument(Of String)
        '''<summary>
        '''For field original name SPOUSE_MIDDLENAME populates form data SPOUSE_MIDDLENAME property with the supplied value.
        '''</summary>
        Public Property SPOUSE_MIDDLENAME() As InArgument(Of String)
        '''<summary>
        '''For field original name SPOUSE_TITLECODEID populates form data SPOUSE_TITLECODEID property with the supplied value.
        '''</summary>
        Public Property SPOUSE_TITLECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name SPOUSE_SUFFIXCODEID populates form data SPOUSE_SUFFIXCODEID property with the supplied value.
        '''</summary>
        Public Property SPOUSE_SUFFIXCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name SPOUSE_NICKNAME populates form data SPOUSE_NICKNAME property with the supplied value.
        '''</summary>
        Public Property SPOUSE_NICKNAME() As InArgument(Of String)
        '''<summary>
        '''For field original name SPOUSE_MAIDENNAME populates form data SPOUSE_MAIDENNAME property with the supplied value.
        '''</summary>
        Public Property SPOUSE_MAIDENNAME() As InArgument(Of String)
        '''<summary>
        '''For field original name SPOUSE_BIRTHDATE populates form data SPOUSE_BIRTHDATE property with the supplied value.
        '''</summary>
        Public Property SPOUSE_BIRTHDATE() As InArgument(Of FuzzyDate)
        '''<summary>
        '''For field original name SPOUSE_GENDERCODE populates form data SPOUSE_GENDERCODE property with the supplied value.
        '''</summary>
        Public Property SPOUSE_GENDERCODE() As InArgument(Of EducationIndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES)
        '''<summary>
        '''For field original name SPOUSE_RELATIONSHIPTYPECODEID populates form data SPOUSE_RELATIONSHIPTYPECODEID property with the supplied value.
        '''</summary>
        Public Property SPOUSE_RELATIONSHIPTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name SPOUSE_RECIPROCALTYPECODEID populates form data SPOUSE_RECIPROCALTYPECODEID property with the supplied value.
        '''</summary>
        Public Property SPOUSE_RECIPROCALTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name SPOUSE_STARTDATE populates form data SPOUSE_STARTDATE property with the supplied value.
        '''</summary>
        Public Property SPOUSE_STARTDATE() As InArgument(Of System.Nullable(Of System.DateTime))
        '''<summary>
        '''For field original name COPYPRIMARYINFORMATION populates form data COPYPRIMARYINFORMATION property with the supplied value.
        '''</summary>
        Public Property COPYPRIMARYINFORMATION() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name PRIMARYSOFTCREDITRELATIONSHIPEXISTS populates form data PRIMARYSOFTCREDITRELATIONSHIPEXISTS property with the supplied value.
        '''</summary>
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name PRIMARYSOFTCREDITMATCHFACTOR populates form data PRIMARYSOFTCREDITMATCHFACTOR property with the supplied value.
        '''</summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR() As InArgument(Of Decimal)
        '''<summary>
        '''For field original name RECIPROCALSOFTCREDITRELATIONSHIPEXISTS populates form data RECIPROCALSOFTCREDITRELATIONSHIPEXISTS property with the supplied value.
        '''</summary>
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name RECIPROCALSOFTCREDITMATCHFACTOR populates form data RECIPROCALSOFTCREDITMATCHFACTOR property with the supplied value.
        '''</summary>
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As InArgument(Of Decimal)
        '''<summary>
        '''For field original name EXISTINGORGANIZATION populates form data EXISTINGORGANIZATION property with the supplied value.
        '''</summary>
        Public Property EXISTINGORGANIZATION() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name ORGANIZATIONID populates form data ORGANIZATIONID property with the supplied value.
        '''</summary>
        Public Property ORGANIZATIONID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ORGANIZATION_NAME populates form data ORGANIZATION_NAME property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_NAME() As InArgument(Of String)
        '''<summary>
        '''For field original name ORGANIZATION_ADDRESSTYPECODEID populates form data ORGANIZATION_ADDRESSTYPECODEID property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_ADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ORGANIZATION_COUNTRYID populates form data ORGANIZATION_COUNTRYID property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_COUNTRYID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ORGANIZATION_ADDRESSBLOCK populates form data ORGANIZATION_ADDRESSBLOCK property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_ADDRESSBLOCK() As InArgument(Of String)
        '''<summary>
        '''For field original name ORGANIZATION_CITY populates form data ORGANIZATION_CITY property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_CITY() As InArgument(Of String)
        '''<summary>
        '''For field original name ORGANIZATION_STATEID populates form data ORGANIZATION_STATEID property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_STATEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ORGANIZATION_POSTCODE populates form data ORGANIZATION_POSTCODE property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_POSTCODE() As InArgument(Of String)
        '''<summary>
        '''For field original name ORGANIZATION_DONOTMAIL populates form data ORGANIZATION_DONOTMAIL property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_DONOTMAIL() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name ORGANIZATION_DONOTMAILREASONCODEID populates form data ORGANIZATION_DONOTMAILREASONCODEID property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_DONOTMAILREASONCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ORGANIZATION_PHONETYPECODEID populates form data ORGANIZATION_PHONETYPECODEID property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_PHONETYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ORGANIZATION_NUMBER populates form data ORGANIZATION_NUMBER property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_NUMBER() As InArgument(Of String)
        '''<summary>
        '''For field original name ORGANIZATION_RELATIONSHIPTYPECODEID populates form data ORGANIZATION_RELATIONSHIPTYPECODEID property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_RELATIONSHIPTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ORGANIZATION_RECIPROCALTYPECODEID populates form data ORGANIZATION_RECIPROCALTYPECODEID property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_RECIPROCALTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ORGANIZATION_STARTDATE populates form data ORGANIZATION_STARTDATE property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_STARTDATE() As InArgument(Of System.Nullable(Of System.DateTime))
        '''<summary>
        '''For field original name ORGANIZATION_ENDDATE populates form data ORGANIZATION_ENDDATE property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_ENDDATE() As InArgument(Of System.Nullable(Of System.DateTime))
        '''<summary>
        '''For field original name ISCONTACT populates form data ISCONTACT property with the supplied value.
        '''</summary>
        Public Property ISCONTACT() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name CONTACTTYPECODEID populates form data CONTACTTYPECODEID property with the supplied value.
        '''</summary>
        Public Property CONTACTTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ISPRIMARYCONTACT populates form data ISPRIMARYCONTACT property with the supplied value.
        '''</summary>
        Public Property ISPRIMARYCONTACT() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name POSITION populates form data POSITION property with the supplied value.
        '''</summary>
        Public Property POSITION() As InArgument(Of String)
        '''<summary>
        '''For field original name ISMATCHINGGIFTRELATIONSHIP populates form data ISMATCHINGGIFTRELATIONSHIP property with the supplied value.
        '''</summary>
        Public Property ISMATCHINGGIFTRELATIONSHIP() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name RECIPROCALRECOGNITIONTYPECODEID populates form data RECIPROCALRECOGNITIONTYPECODEID property with the supplied value.
        '''</summary>
        Public Property RECIPROCALRECOGNITIONTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name PRIMARYRECOGNITIONTYPECODEID populates form data PRIMARYRECOGNITIONTYPECODEID property with the supplied value.
        '''</summary>
        Public Property PRIMARYRECOGNITIONTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ADDRESS_OMITFROMVALIDATION populates form data ADDRESS_OMITFROMVALIDATION property with the supplied value.
        '''</summary>
        Public Property ADDRESS_OMITFROMVALIDATION() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name ADDRESS_DPC populates form data ADDRESS_DPC property with the supplied value.
        '''</summary>
        Public Property ADDRESS_DPC() As InArgument(Of String)
        '''<summary>
        '''For field original name ADDRESS_CART populates form data ADDRESS_CART property with the supplied value.
        '''</summary>
        Public Property ADDRESS_CART() As InArgument(Of String)
        '''<summary>
        '''For field original name ADDRESS_LOT populates form data ADDRESS_LOT property with the supplied value.
        '''</summary>
        Public Property ADDRESS_LOT() As InArgument(Of String)
        '''<summary>
        '''For field original name ADDRESS_COUNTYCODEID populates form data ADDRESS_COUNTYCODEID property with the supplied value.
        '''</summary>
        Public Property ADDRESS_COUNTYCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ADDRESS_CONGRESSIONALDISTRICTCODEID populates form data ADDRESS_CONGRESSIONALDISTRICTCODEID property with the supplied value.
        '''</summary>
        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ADDRESS_LASTVALIDATIONATTEMPTDATE populates form data ADDRESS_LASTVALIDATIONATTEMPTDATE property with the supplied value.
        '''</summary>
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE() As InArgument(Of System.Nullable(Of System.DateTime))
        '''<summary>
        '''For field original name ADDRESS_VALIDATIONMESSAGE populates form data ADDRESS_VALIDATIONMESSAGE property with the supplied value.
        '''</summary>
        Public Property ADDRESS_VALIDATIONMESSAGE() As InArgument(Of String)
        '''<summary>
        '''For field original name ADDRESS_CERTIFICATIONDATA populates form data ADDRESS_CERTIFICATIONDATA property with the supplied value.
        '''</summary>
        Public Property ADDRESS_CERTIFICATIONDATA() As InArgument(Of System.Nullable(Of Integer))
        '''<summary>
        '''For field original name ORGANIZATION_OMITFROMVALIDATION populates form data ORGANIZATION_OMITFROMVALIDATION property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_OMITFROMVALIDATION() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name ORGANIZATION_DPC populates form data ORGANIZATION_DPC property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_DPC() As InArgument(Of String)
        '''<summary>
        '''For field original name ORGANIZATION_CART populates form data ORGANIZATION_CART property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_CART() As InArgument(Of String)
        '''<summary>
        '''For field original name ORGANIZATION_LOT populates form data ORGANIZATION_LOT property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_LOT() As InArgument(Of String)
        '''<summary>
        '''For field original name ORGANIZATION_COUNTYCODEID populates form data ORGANIZATION_COUNTYCODEID property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_COUNTYCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ORGANIZATION_CONGRESSIONALDISTRICTCODEID populates form data ORGANIZATION_CONGRESSIONALDISTRICTCODEID property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_CONGRESSIONALDISTRICTCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ORGANIZATION_LASTVALIDATIONATTEMPTDATE populates form data ORGANIZATION_LASTVALIDATIONATTEMPTDATE property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_LASTVALIDATIONATTEMPTDATE() As InArgument(Of System.Nullable(Of System.DateTime))
        '''<summary>
        '''For field original name ORGANIZATION_VALIDATIONMESSAGE populates form data ORGANIZATION_VALIDATIONMESSAGE property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_VALIDATIONMESSAGE() As InArgument(Of String)
        '''<summary>
        '''For field original name ORGANIZATION_CERTIFICATIONDATA populates form data ORGANIZATION_CERTIFICATIONDATA property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_CERTIFICATIONDATA() As InArgument(Of System.Nullable(Of Integer))
        '''<summary>
        '''For field original name ISSPOUSERELATIONSHIP populates form data ISSPOUSERELATIONSHIP property with the supplied value.
        '''</summary>
        Public Property ISSPOUSERELATIONSHIP() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name HOUSEHOLDCOPYPRIMARYCONTACTINFO populates form data HOUSEHOLDCOPYPRIMARYCONTACTINFO property with the supplied value.
        '''</summary>
        Public Property HOUSEHOLDCOPYPRIMARYCONTACTINFO() As InArgument(Of System.Nullable(Of Boolean))
        '''<summary>
        '''For field original name JOBCATEGORYCODEID populates form data JOBCATEGORYCODEID property with the supplied value.
        '''</summary>
        Public Property JOBCATEGORYCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name CAREERLEVELCODEID populates form data CAREERLEVELCODEID property with the supplied value.
        '''</summary>
        Public Property CAREERLEVELCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ADDRESS_INFOSOURCECODEID populates form data ADDRESS_INFOSOURCECODEID property with the supplied value.
        '''</summary>
        Public Property ADDRESS_INFOSOURCECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name ORGANIZATION_INFOSOURCECODEID populates form data ORGANIZATION_INFOSOURCECODEID property with the supplied value.
        '''</summary>
        Public Property ORGANIZATION_INFOSOURCECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name TITLE2CODEID populates form data TITLE2CODEID property with the supplied value.
        '''</summary>
        Public Property TITLE2CODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name SUFFIX2CODEID populates form data SUFFIX2CODEID property with the supplied value.
        '''</summary>
        Public Property SUFFIX2CODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name SPOUSE_TITLE2CODEID populates form data SPOUSE_TITLE2CODEID property with the supplied value.
        '''</summary>
        Public Property SPOUSE_TITLE2CODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name SPOUSE_SUFFIX2CODEID populates form data SPOUSE_SUFFIX2CODEID property with the supplied value.
        '''</summary>
        Public Property SPOUSE_SUFFIX2CODEID() As InArgument(Of System.Nullable(Of System.Guid))
        '''<summary>
        '''For field original name SKIP_ADDING_SITES populates form data SKIP_ADDING_SITES property with the supplied value.
        '''</summary>
        Public Property SKIP_ADDING_SITES() As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' Copies each bound workflow argument onto the form data, one field at a time, in the
        ''' order the properties are declared. Every block tests whether an expression was bound to
        ''' the argument, not whether its value is Nothing. An unbound argument leaves the field as
        ''' it was, while a bound argument that evaluates to Nothing writes Nothing. For example,
        ''' binding only LASTNAME and ADDRESS_CITY changes exactly those two fields and leaves every
        ''' other field on fd with the value it had on entry. Each check reads Expression on the
        ''' argument object itself, so every argument property is expected to hold an InArgument
        ''' instance, bound or not. No block reads fd or shares state with another, so each field's
        ''' outcome depends only on its own argument. If evaluating one expression throws, fields
        ''' assigned before it stay assigned on fd and later ones are not touched, because nothing
        ''' here restores earlier values.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As EducationIndividualRecordAddDataFormData)
            ' Name fields are written exactly as given. No trimming, casing or empty-string check
            ' happens here, so a bound expression returning "" stores an empty string rather than
            ' keeping the previous name.
            If Not LASTNAME.Expression Is Nothing Then
                ' Get evaluates the bound expression in this activity's context at the moment this
                ' block runs, so a variable that changes later in the workflow does not affect the
                ' value already written.
                fd.LASTNAME = Me.LASTNAME.Get(context)
            End If
            If Not FIRSTNAME.Expression Is Nothing Then
                fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            End If
            If Not MIDDLENAME.Expression Is Nothing Then
                fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
            End If
            ' Code-table identifiers arrive as Nullable(Of Guid). A bound expression returning
            ' Nothing clears the title rather than keeping it, and that is the only way through
            ' this step to blank the field.
            If Not TITLECODEID.Expression Is Nothing Then
                fd.TITLECODEID = Me.TITLECODEID.Get(context)
            End If
            If Not SUFFIXCODEID.Expression Is Nothing Then
                fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
            End If
            If Not NICKNAME.Expression Is Nothing Then
                fd.NICKNAME = Me.NICKNAME.Get(context)
            End If
            If Not MAIDENNAME.Expression Is Nothing Then
                fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
            End If
            ' The FuzzyDate is passed through unchanged, with no check here that it is complete or
            ' plausible, so whatever partial date the expression yields reaches the form as is.
            If Not BIRTHDATE.Expression Is Nothing Then
                fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
            End If
            ' GENDERCODE is a non-nullable enum argument, so once bound it always writes one of
            ' the enum's values. Leaving it unbound is the only way to skip the write.
            If Not GENDERCODE.Expression Is Nothing Then
                fd.GENDERCODE = Me.GENDERCODE.Get(context)
            End If
            If Not MARITALSTATUSCODEID.Expression Is Nothing Then
                fd.MARITALSTATUSCODEID = Me.MARITALSTATUSCODEID.Get(context)
            End If
            ' Address fields are assigned one by one, with no check that they belong together.
            ' Binding ADDRESS_CITY alone updates the city, while country, state and post code keep
            ' whatever the form already held.
            If Not ADDRESS_ADDRESSTYPECODEID.Expression Is Nothing Then
                fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
            End If
            If Not ADDRESS_COUNTRYID.Expression Is Nothing Then
                fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
            End If
            If Not ADDRESS_ADDRESSBLOCK.Expression Is Nothing Then
                fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
            End If
            If Not ADDRESS_CITY.Expression Is Nothing Then
                fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
            End If
            If Not ADDRESS_STATEID.Expression Is Nothing Then
                fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
            End If
            If Not ADDRESS_POSTCODE.Expression Is Nothing Then
                fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
            End If
            ' ADDRESS_DONOTMAIL and ADDRESS_DONOTMAILREASONCODEID are independent arguments.
            ' Setting the flag here neither requires nor clears a reason code, and writing a
            ' reason code does not set the flag.
            If Not ADDRESS_DONOTMAIL.Expression Is Nothing Then
                fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
            End If
            If Not ADDRESS_DONOTMAILREASONCODEID.Expression Is Nothing Then
                fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
            End If
            ' Each phone pairs a type code with a number, but the two are bound separately. A
            ' number can be written without a type, and a type without a number.
            If Not PHONE_PHONETYPECODEID.Expression Is Nothing Then
                fd.PHONE_PHONETYPECODEID = Me.PHONE_PHONETYPECODEID.Get(context)
            End If
            If Not PHONE_NUMBER.Expression Is Nothing Then
                fd.PHONE_NUMBER = Me.PHONE_NUMBER.Get(context)
            End If
            If Not PHONE2_PHONETYPECODEID.Expression Is Nothing Then
                fd.PHONE2_PHONETYPECODEID = Me.PHONE2_PHONETYPECODEID.Get(context)
            End If
            If Not PHONE2_NUMBER.Expression Is Nothing Then
                fd.PHONE2_NUMBER = Me.PHONE2_NUMBER.Get(context)
            End If
            If Not EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing Then
                fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            End If
            If Not EMAILADDRESS_EMAILADDRESS.Expression Is Nothing Then
                fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
            End If
            ' SKIP_ADDING_SECURITYGROUPS is a Nullable(Of Boolean). Bound to an expression
            ' yielding Nothing, it writes Nothing rather than False, so whatever reads the form
            ' later sees an unset flag rather than a negative one.
            If Not SKIP_ADDING_SECURITYGROUPS.Expression Is Nothing Then
                fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
            End If
            ' EXISTINGSPOUSE, SPOUSEID and the SPOUSE_ name fields are copied independently.
            ' Nothing here checks that an existing-spouse flag comes with an id, or that
            ' new-spouse names stay empty when an id is supplied.
            If Not EXISTINGSPOUSE.Expression Is Nothing Then
                fd.EXISTINGSPOUSE = Me.EXISTINGSPOUSE.Get(context)
            End If
            If Not SPOUSEID.Expression Is Nothing Then
                fd.SPOUSEID = Me.SPOUSEID.Get(context)
            End If
            If Not SPOUSE_LASTNAME.Expression Is Nothing Then
                fd.SPOUSE_LASTNAME = Me.SPOUSE_LASTNAME.Get(context)
            End If
            If Not SPOUSE_FIRSTNAME.Expression Is Nothing Then
                fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
            End If
            If Not SPOUSE_MIDDLENAME.Expression Is Nothing Then
                fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
            End If
            If Not SPOUSE_TITLECODEID.Expression Is Nothing Then
                fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
            End If
            If Not SPOUSE_SUFFIXCODEID.Expression Is Nothing Then
                fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
            End If
            If Not SPOUSE_NICKNAME.Expression Is Nothing Then
                fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
            End If
            If Not SPOUSE_MAIDENNAME.Expression Is Nothing Then
                fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
            End If
            If Not SPOUSE_BIRTHDATE.Expression Is Nothing Then
                fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
            End If
            ' SPOUSE_GENDERCODE uses its own enum type, SPOUSE_GENDERCODEVALUES, distinct from
            ' GENDERCODEVALUES. A value typed for one cannot be bound to the other without a
            ' conversion in the workflow expression.
            If Not SPOUSE_GENDERCODE.Expression Is Nothing Then
                fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
            End If
            ' Relationship and reciprocal type codes are separate fields with separate arguments.
            ' Binding only one leaves the other at its prior value.
            If Not SPOUSE_RELATIONSHIPTYPECODEID.Expression Is Nothing Then
                fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
            End If
            If Not SPOUSE_RECIPROCALTYPECODEID.Expression Is Nothing Then
                fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
            End If
            ' SPOUSE_STARTDATE is a Nullable(Of DateTime) stored as given, with no time-of-day
            ' stripping or range check in this step.
            If Not SPOUSE_STARTDATE.Expression Is Nothing Then
                fd.SPOUSE_STARTDATE = Me.SPOUSE_STARTDATE.Get(context)
            End If
            If Not COPYPRIMARYINFORMATION.Expression Is Nothing Then
                fd.COPYPRIMARYINFORMATION = Me.COPYPRIMARYINFORMATION.Get(context)
            End If
            ' The RELATIONSHIPEXISTS flags and the match factors are separate arguments. A factor
            ' can be written while the matching exists flag stays unbound, and the step does not
            ' tie one to the other.
            If Not PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then
                fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            ' The match factors are plain Decimal, not nullable, so a bound expression always
            ' writes a number. An expression yielding 0.5 stores 0.5, and one yielding 0 stores 0;
            ' neither can clear the field. Only leaving the argument unbound skips the write. No
            ' range check happens here, so values above 1 or below 0 pass through unchanged.
            If Not PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing Then
                fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            End If
            If Not RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then
                fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            If Not RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing Then
                fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            End If
            ' EXISTINGORGANIZATION, ORGANIZATIONID and ORGANIZATION_NAME follow the same pattern
            ' as the spouse fields. Each is written on its own, with no check that an id and a new
            ' organization name are not both supplied.
            If Not EXISTINGORGANIZATION.Expression Is Nothing Then
                fd.EXISTINGORGANIZATION = Me.EXISTINGORGANIZATION.Get(context)
            End If
            If Not ORGANIZATIONID.Expression Is Nothing Then
                fd.ORGANIZATIONID = Me.ORGANIZATIONID.Get(context)
            End If
            If Not ORGANIZATION_NAME.Expression Is Nothing Then
                fd.ORGANIZATION_NAME = Me.ORGANIZATION_NAME.Get(context)
            End If
            If Not ORGANIZATION_ADDRESSTYPECODEID.Expression Is Nothing Then
                fd.ORGANIZATION_ADDRESSTYPECODEID = Me.ORGANIZATION_ADDRESSTYPECODEID.Get(context)
            End If
            If Not ORGANIZATION_COUNTRYID.Expression Is Nothing Then
                fd.ORGANIZATION_COUNTRYID = Me.ORGANIZATION_COUNTRYID.Get(context)
            End If
            If Not ORGANIZATION_ADDRESSBLOCK.Expression Is Nothing Then
                fd.ORGANIZATION_ADDRESSBLOCK = Me.ORGANIZATION_ADDRESSBLOCK.Get(context)
            End If
            If Not ORGANIZATION_CITY.Expression Is Nothing Then
                fd.ORGANIZATION_CITY = Me.ORGANIZATION_CITY.Get(context)
            End If
            If Not ORGANIZATION_STATEID.Expression Is Nothing Then
                fd.ORGANIZATION_STATEID = Me.ORGANIZATION_STATEID.Get(context)
            End If
            If Not ORGANIZATION_POSTCODE.Expression Is Nothing Then
                fd.ORGANIZATION_POSTCODE = Me.ORGANIZATION_POSTCODE.Get(context)
            End If
            If Not ORGANIZATION_DONOTMAIL.Expression Is Nothing Then
                fd.ORGANIZATION_DONOTMAIL = Me.ORGANIZATION_DONOTMAIL.Get(context)
            End If
            If Not ORGANIZATION_DONOTMAILREASONCODEID.Expression Is Nothing Then
                fd.ORGANIZATION_DONOTMAILREASONCODEID = Me.ORGANIZATION_DONOTMAILREASONCODEID.Get(context)
            End If
            ' ORGANIZATION_PHONETYPECODEID and ORGANIZATION_NUMBER form one phone but are bound
            ' separately, like the individual's phones above.
            If Not ORGANIZATION_PHONETYPECODEID.Expression Is Nothing Then
                fd.ORGANIZATION_PHONETYPECODEID = Me.ORGANIZATION_PHONETYPECODEID.Get(context)
            End If
            If Not ORGANIZATION_NUMBER.Expression Is Nothing Then
                fd.ORGANIZATION_NUMBER = Me.ORGANIZATION_NUMBER.Get(context)
            End If
            If Not ORGANIZATION_RELATIONSHIPTYPECODEID.Expression Is Nothing Then
                fd.ORGANIZATION_RELATIONSHIPTYPECODEID = Me.ORGANIZATION_RELATIONSHIPTYPECODEID.Get(context)
            End If
            If Not ORGANIZATION_RECIPROCALTYPECODEID.Expression Is Nothing Then
                fd.ORGANIZATION_RECIPROCALTYPECODEID = Me.ORGANIZATION_RECIPROCALTYPECODEID.Get(context)
            End If
            ' ORGANIZATION_STARTDATE and ORGANIZATION_ENDDATE are copied without being compared.
            ' An end date earlier than the start date reaches the form unchanged, and no ordering
            ' rule is applied by this step.
            If Not ORGANIZATION_STARTDATE.Expression Is Nothing Then
                fd.ORGANIZATION_STARTDATE = Me.ORGANIZATION_STARTDATE.Get(context)
            End If
            If Not ORGANIZATION_ENDDATE.Expression Is Nothing Then
                fd.ORGANIZATION_ENDDATE = Me.ORGANIZATION_ENDDATE.Get(context)
            End If
            ' ISCONTACT, CONTACTTYPECODEID, ISPRIMARYCONTACT and POSITION are independent. A
            ' contact type or position can be written even when ISCONTACT is left unbound or bound
            ' to False.
            If Not ISCONTACT.Expression Is Nothing Then
                fd.ISCONTACT = Me.ISCONTACT.Get(context)
            End If
            If Not CONTACTTYPECODEID.Expression Is Nothing Then
                fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
            End If
            If Not ISPRIMARYCONTACT.Expression Is Nothing Then
                fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
            End If
            If Not POSITION.Expression Is Nothing Then
                fd.POSITION = Me.POSITION.Get(context)
            End If
            ' ISMATCHINGGIFTRELATIONSHIP and the two recognition type codes below it are each
            ' written on their own. Binding the flag does not supply or clear either recognition
            ' code.
            If Not ISMATCHINGGIFTRELATIONSHIP.Expression Is Nothing Then
                fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
            End If
            If Not RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing Then
                fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            End If
            If Not PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing Then
                fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
            End If
            ' The ADDRESS_ validation fields, from OMITFROMVALIDATION through CERTIFICATIONDATA,
            ' are copied like any other input. Nothing here runs validation, so these values
            ' reflect whatever the workflow supplies rather than a check made in this step.
            If Not ADDRESS_OMITFROMVALIDATION.Expression Is Nothing Then
                fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
            End If
            If Not ADDRESS_DPC.Expression Is Nothing Then
                fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
            End If
            If Not ADDRESS_CART.Expression Is Nothing Then
                fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
            End If
            If Not ADDRESS_LOT.Expression Is Nothing Then
                fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
            End If
            If Not ADDRESS_COUNTYCODEID.Expression Is Nothing Then
                fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
            End If
            If Not ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression Is Nothing Then
                fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
            End If
            ' ADDRESS_LASTVALIDATIONATTEMPTDATE is not stamped with the current time here. If
            ' unbound it keeps the form's value, and if bound to an expression yielding Nothing it
            ' is cleared.
            If Not ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression Is Nothing Then
                fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
            End If
            If Not ADDRESS_VALIDATIONMESSAGE.Expression Is Nothing Then
                fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
            End If
            ' ADDRESS_CERTIFICATIONDATA is a Nullable(Of Integer) stored without any range check.
            ' The step gives no meaning to its values.
            If Not ADDRESS_CERTIFICATIONDATA.Expression Is Nothing Then
                fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
            End If
            ' The ORGANIZATION_ validation fields mirror the ADDRESS_ ones field for field but are
            ' bound separately, so setting one group never changes the other.
            If Not ORGANIZATION_OMITFROMVALIDATION.Expression Is Nothing Then
                fd.ORGANIZATION_OMITFROMVALIDATION = Me.ORGANIZATION_OMITFROMVALIDATION.Get(context)
            End If
            If Not ORGANIZATION_DPC.Expression Is Nothing Then
                fd.ORGANIZATION_DPC = Me.ORGANIZATION_DPC.Get(context)
            End If
            If Not ORGANIZATION_CART.Expression Is Nothing Then
                fd.ORGANIZATION_CART = Me.ORGANIZATION_CART.Get(context)
            End If
            If Not ORGANIZATION_LOT.Expression Is Nothing Then
                fd.ORGANIZATION_LOT = Me.ORGANIZATION_LOT.Get(context)
            End If
            If Not ORGANIZATION_COUNTYCODEID.Expression Is Nothing Then
                fd.ORGANIZATION_COUNTYCODEID = Me.ORGANIZATION_COUNTYCODEID.Get(context)
            End If
            If Not ORGANIZATION_CONGRESSIONALDISTRICTCODEID.Expression Is Nothing Then
                fd.ORGANIZATION_CONGRESSIONALDISTRICTCODEID = Me.ORGANIZATION_CONGRESSIONALDISTRICTCODEID.Get(context)
            End If
            If Not ORGANIZATION_LASTVALIDATIONATTEMPTDATE.Expression Is Nothing Then
                fd.ORGANIZATION_LASTVALIDATIONATTEMPTDATE = Me.ORGANIZATION_LASTVALIDATIONATTEMPTDATE.Get(context)
            End If
            If Not ORGANIZATION_VALIDATIONMESSAGE.Expression Is Nothing Then
                fd.ORGANIZATION_VALIDATIONMESSAGE = Me.ORGANIZATION_VALIDATIONMESSAGE.Get(context)
            End If
            If Not ORGANIZATION_CERTIFICATIONDATA.Expression Is Nothing Then
                fd.ORGANIZATION_CERTIFICATIONDATA = Me.ORGANIZATION_CERTIFICATIONDATA.Get(context)
            End If
            ' ISSPOUSERELATIONSHIP is written independently of the spouse fields above. Binding it
            ' does not set EXISTINGSPOUSE or SPOUSEID.
            If Not ISSPOUSERELATIONSHIP.Expression Is Nothing Then
                fd.ISSPOUSERELATIONSHIP = Me.ISSPOUSERELATIONSHIP.Get(context)
            End If
            ' HOUSEHOLDCOPYPRIMARYCONTACTINFO and COPYPRIMARYINFORMATION are separate flags with
            ' separate arguments. Binding one leaves the other as the form held it.
            If Not HOUSEHOLDCOPYPRIMARYCONTACTINFO.Expression Is Nothing Then
                fd.HOUSEHOLDCOPYPRIMARYCONTACTINFO = Me.HOUSEHOLDCOPYPRIMARYCONTACTINFO.Get(context)
            End If
            If Not JOBCATEGORYCODEID.Expression Is Nothing Then
                fd.JOBCATEGORYCODEID = Me.JOBCATEGORYCODEID.Get(context)
            End If
            If Not CAREERLEVELCODEID.Expression Is Nothing Then
                fd.CAREERLEVELCODEID = Me.CAREERLEVELCODEID.Get(context)
            End If
            ' ADDRESS_INFOSOURCECODEID and ORGANIZATION_INFOSOURCECODEID belong to different
            ' addresses. Binding one never fills the other.
            If Not ADDRESS_INFOSOURCECODEID.Expression Is Nothing Then
                fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
            End If
            If Not ORGANIZATION_INFOSOURCECODEID.Expression Is Nothing Then
                fd.ORGANIZATION_INFOSOURCECODEID = Me.ORGANIZATION_INFOSOURCECODEID.Get(context)
            End If
            ' TITLE2CODEID and SUFFIX2CODEID are separate from TITLECODEID and SUFFIXCODEID.
            ' Binding the second title does not touch the first, and the spouse equivalents below
            ' behave the same way.
            If Not TITLE2CODEID.Expression Is Nothing Then
                fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
            End If
            If Not SUFFIX2CODEID.Expression Is Nothing Then
                fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
            End If
            If Not SPOUSE_TITLE2CODEID.Expression Is Nothing Then
                fd.SPOUSE_TITLE2CODEID = Me.SPOUSE_TITLE2CODEID.Get(context)
            End If
            If Not SPOUSE_SUFFIX2CODEID.Expression Is Nothing Then
                fd.SPOUSE_SUFFIX2CODEID = Me.SPOUSE_SUFFIX2CODEID.Get(context)
            End If
            ' Like SKIP_ADDING_SECURITYGROUPS, SKIP_ADDING_SITES has three outcomes: unbound keeps
            ' the form value, bound to Nothing writes Nothing, and bound to True or False writes
            ' that value.
            If Not SKIP_ADDING_SITES.Expression Is Nothing Then
                fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
            End If
        End Sub
    End Class
End Namespace
