#If _MyType <> "Empty" Then

Namespace AddForms.Constituent
'''<summary>
''' Command ActivityClass IndividualSpouseBusinessAddFormAssignValues 
''' Assign Values To IndividualSpouseBusinessAddFormData
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualSpouseBusinessAddForm (Assign Values)")>  _
Public NotInheritable Class IndividualSpouseBusinessAddFormAssignValues
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualSpouseBusinessAddFormData)
    
    #Region "Arguments"
    ''' <summary>
    ''' LASTNAME InArgument
    ''' </summary>
    Public Property LASTNAME As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' FIRSTNAME InArgument
    ''' </summary>
    Public Property FIRSTNAME As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' MIDDLENAME InArgument
    ''' </summary>
    Public Property MIDDLENAME As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' TITLECODEID InArgument
    ''' </summary>
    Public Property TITLECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' SUFFIXCODEID InArgument
    ''' </summary>
    Public Property SUFFIXCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' NICKNAME InArgument
    ''' </summary>
    Public Property NICKNAME As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' MAIDENNAME InArgument
    ''' </summary>
    Public Property MAIDENNAME As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' BIRTHDATE InArgument
    ''' </summary>
    Public Property BIRTHDATE As System.Activities.InArgument(Of FuzzyDate)
    
    ''' <summary>
    ''' GENDERCODE InArgument
    ''' </summary>
    Public Property GENDERCODE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualSpouseBusinessAddFormData.GENDERCODEVALUES)
    
    ''' <summary>
    ''' MARITALSTATUSCODEID InArgument
    ''' </summary>
    Public Property MARITALSTATUSCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ADDRESS_ADDRESSTYPECODEID InArgument
    ''' </summary>
    Public Property ADDRESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ADDRESS_COUNTRYID InArgument
    ''' </summary>
    Public Property ADDRESS_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ADDRESS_ADDRESSBLOCK InArgument
    ''' </summary>
    Public Property ADDRESS_ADDRESSBLOCK As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ADDRESS_CITY InArgument
    ''' </summary>
    Public Property ADDRESS_CITY As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ADDRESS_STATEID InArgument
    ''' </summary>
    Public Property ADDRESS_STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ADDRESS_POSTCODE InArgument
    ''' </summary>
    Public Property ADDRESS_POSTCODE As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ADDRESS_DONOTMAIL InArgument
    ''' </summary>
    Public Property ADDRESS_DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' ADDRESS_DONOTMAILREASONCODEID InArgument
    ''' </summary>
    Public Property ADDRESS_DONOTMAILREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' PHONE_PHONETYPECODEID InArgument
    ''' </summary>
    Public Property PHONE_PHONETYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' PHONE_NUMBER InArgument
    ''' </summary>
    Public Property PHONE_NUMBER As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' EMAILADDRESS_EMAILADDRESSTYPECODEID InArgument
    ''' </summary>
    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' EMAILADDRESS_EMAILADDRESS InArgument
    ''' </summary>
    Public Property EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' SKIP_ADDING_SECURITYGROUPS InArgument
    ''' </summary>
    Public Property SKIP_ADDING_SECURITYGROUPS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' EXISTINGSPOUSE InArgument
    ''' </summary>
    Public Property EXISTINGSPOUSE As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' SPOUSEID InArgument
    ''' </summary>
    Public Property SPOUSEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' SPOUSE_LASTNAME InArgument
    ''' </summary>
    Public Property SPOUSE_LASTNAME As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' SPOUSE_FIRSTNAME InArgument
    ''' </summary>
    Public Property SPOUSE_FIRSTNAME As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' SPOUSE_MIDDLENAME InArgument
    ''' </summary>
    Public Property SPOUSE_MIDDLENAME As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' SPOUSE_TITLECODEID InArgument
    ''' </summary>
    Public Property SPOUSE_TITLECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' SPOUSE_SUFFIXCODEID InArgument
    ''' </summary>
    Public Property SPOUSE_SUFFIXCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' SPOUSE_NICKNAME InArgument
    ''' </summary>
    Public Property SPOUSE_NICKNAME As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' SPOUSE_MAIDENNAME InArgument
    ''' </summary>
    Public Property SPOUSE_MAIDENNAME As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' SPOUSE_BIRTHDATE InArgument
    ''' </summary>
    Public Property SPOUSE_BIRTHDATE As System.Activities.InArgument(Of FuzzyDate)
    
    ''' <summary>
    ''' SPOUSE_GENDERCODE InArgument
    ''' </summary>
    Public Property SPOUSE_GENDERCODE As System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualSpouseBusinessAddFormData.SPOUSE_GENDERCODEVALUES)
    
    ''' <summary>
    ''' SPOUSE_RELATIONSHIPTYPECODEID InArgument
    ''' </summary>
    Public Property SPOUSE_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' SPOUSE_RECIPROCALTYPECODEID InArgument
    ''' </summary>
    Public Property SPOUSE_RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' SPOUSE_STARTDATE InArgument
    ''' </summary>
    Public Property SPOUSE_STARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
    
    ''' <summary>
    ''' COPYPRIMARYINFORMATION InArgument
    ''' </summary>
    Public Property COPYPRIMARYINFORMATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' PRIMARYSOFTCREDITRELATIONSHIPEXISTS InArgument
    ''' </summary>
    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' PRIMARYSOFTCREDITMATCHFACTOR InArgument
    ''' </summary>
    Public Property PRIMARYSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
    
    ''' <summary>
    ''' RECIPROCALSOFTCREDITRELATIONSHIPEXISTS InArgument
    ''' </summary>
    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' RECIPROCALSOFTCREDITMATCHFACTOR InArgument
    ''' </summary>
    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
    
    ''' <summary>
    ''' EXISTINGORGANIZATION InArgument
    ''' </summary>
    Public Property EXISTINGORGANIZATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' ORGANIZATIONID InArgument
    ''' </summary>
    Public Property ORGANIZATIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ORGANIZATION_NAME InArgument
    ''' </summary>
    Public Property ORGANIZATION_NAME As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ORGANIZATION_ADDRESSTYPECODEID InArgument
    ''' </summary>
    Public Property ORGANIZATION_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ORGANIZATION_COUNTRYID InArgument
    ''' </summary>
    Public Property ORGANIZATION_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ORGANIZATION_ADDRESSBLOCK InArgument
    ''' </summary>
    Public Property ORGANIZATION_ADDRESSBLOCK As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ORGANIZATION_CITY InArgument
    ''' </summary>
    Public Property ORGANIZATION_CITY As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ORGANIZATION_STATEID InArgument
    ''' </summary>
    Public Property ORGANIZATION_STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ORGANIZATION_POSTCODE InArgument
    ''' </summary>
    Public Property ORGANIZATION_POSTCODE As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ORGANIZATION_DONOTMAIL InArgument
    ''' </summary>
    Public Property ORGANIZATION_DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' ORGANIZATION_DONOTMAILREASONCODEID InArgument
    ''' </summary>
    Public Property ORGANIZATION_DONOTMAILREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ORGANIZATION_PHONETYPECODEID InArgument
    ''' </summary>
    Public Property ORGANIZATION_PHONETYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ORGANIZATION_NUMBER InArgument
    ''' </summary>
    Public Property ORGANIZATION_NUMBER As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ORGANIZATION_RELATIONSHIPTYPECODEID InArgument
    ''' </summary>
    Public Property ORGANIZATION_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ORGANIZATION_RECIPROCALTYPECODEID InArgument
    ''' </summary>
    Public Property ORGANIZATION_RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ORGANIZATION_STARTDATE InArgument
    ''' </summary>
    Public Property ORGANIZATION_STARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
    
    ''' <summary>
    ''' ORGANIZATION_ENDDATE InArgument
    ''' </summary>
    Public Property ORGANIZATION_ENDDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
    
    ''' <summary>
    ''' ISCONTACT InArgument
    ''' </summary>
    Public Property ISCONTACT As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' CONTACTTYPECODEID InArgument
    ''' </summary>
    Public Property CONTACTTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ISPRIMARYCONTACT InArgument
    ''' </summary>
    Public Property ISPRIMARYCONTACT As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' POSITION InArgument
    ''' </summary>
    Public Property POSITION As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ISMATCHINGGIFTRELATIONSHIP InArgument
    ''' </summary>
    Public Property ISMATCHINGGIFTRELATIONSHIP As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' RECIPROCALRECOGNITIONTYPECODEID InArgument
    ''' </summary>
    Public Property RECIPROCALRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' PRIMARYRECOGNITIONTYPECODEID InArgument
    ''' </summary>
    Public Property PRIMARYRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ADDRESS_OMITFROMVALIDATION InArgument
    ''' </summary>
    Public Property ADDRESS_OMITFROMVALIDATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' ADDRESS_DPC InArgument
    ''' </summary>
    Public Property ADDRESS_DPC As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ADDRESS_CART InArgument
    ''' </summary>
    Public Property ADDRESS_CART As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ADDRESS_LOT InArgument
    ''' </summary>
    Public Property ADDRESS_LOT As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ADDRESS_COUNTYCODEID InArgument
    ''' </summary>
    Public Property ADDRESS_COUNTYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ADDRESS_CONGRESSIONALDISTRICTCODEID InArgument
    ''' </summary>
    Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ADDRESS_LASTVALIDATIONATTEMPTDATE InArgument
    ''' </summary>
    Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
    
    ''' <summary>
    ''' ADDRESS_VALIDATIONMESSAGE InArgument
    ''' </summary>
    Public Property ADDRESS_VALIDATIONMESSAGE As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ADDRESS_CERTIFICATIONDATA InArgument
    ''' </summary>
    Public Property ADDRESS_CERTIFICATIONDATA As System.Activities.InArgument(Of System.Nullable(Of Integer))
    
    ''' <summary>
    ''' ORGANIZATION_OMITFROMVALIDATION InArgument
    ''' </summary>
    Public Property ORGANIZATION_OMITFROMVALIDATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' ORGANIZATION_DPC InArgument
    ''' </summary>
    Public Property ORGANIZATION_DPC As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ORGANIZATION_CART InArgument
    ''' </summary>
    Public Property ORGANIZATION_CART As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ORGANIZATION_LOT InArgument
    ''' </summary>
    Public Property ORGANIZATION_LOT As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ORGANIZATION_COUNTYCODEID InArgument
    ''' </summary>
    Public Property ORGANIZATION_COUNTYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ORGANIZATION_CONGRESSIONALDISTRICTCODEID InArgument
    ''' </summary>
    Public Property ORGANIZATION_CONGRESSIONALDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ORGANIZATION_LASTVALIDATIONATTEMPTDATE InArgument
    ''' </summary>
    Public Property ORGANIZATION_LASTVALIDATIONATTEMPTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
    
    ''' <summary>
    ''' ORGANIZATION_VALIDATIONMESSAGE InArgument
    ''' </summary>
    Public Property ORGANIZATION_VALIDATIONMESSAGE As System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' ORGANIZATION_CERTIFICATIONDATA InArgument
    ''' </summary>
    Public Property ORGANIZATION_CERTIFICATIONDATA As System.Activities.InArgument(Of System.Nullable(Of Integer))
    
    ''' <summary>
    ''' ISSPOUSERELATIONSHIP InArgument
    ''' </summary>
    Public Property ISSPOUSERELATIONSHIP As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' HOUSEHOLDCOPYPRIMARYCONTACTINFO InArgument
    ''' </summary>
    Public Property HOUSEHOLDCOPYPRIMARYCONTACTINFO As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' JOBCATEGORYCODEID InArgument
    ''' </summary>
    Public Property JOBCATEGORYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' CAREERLEVELCODEID InArgument
    ''' </summary>
    Public Property CAREERLEVELCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ADDRESS_INFOSOURCECODEID InArgument
    ''' </summary>
    Public Property ADDRESS_INFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ORGANIZATION_INFOSOURCECODEID InArgument
    ''' </summary>
    Public Property ORGANIZATION_INFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' TITLE2CODEID InArgument
    ''' </summary>
    Public Property TITLE2CODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' SUFFIX2CODEID InArgument
    ''' </summary>
    Public Property SUFFIX2CODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' SPOUSE_TITLE2CODEID InArgument
    ''' </summary>
    Public Property SPOUSE_TITLE2CODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' SPOUSE_SUFFIX2CODEID InArgument
    ''' </summary>
    Public Property SPOUSE_SUFFIX2CODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' SKIP_ADDING_SITES InArgument
    ''' </summary>
    Public Property SKIP_ADDING_SITES As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS InArgument
    ''' </summary>
    Public Property ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR InArgument
    ''' </summary>
    Public Property ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
    
    ''' <summary>
    ''' ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS InArgument
    ''' </summary>
    Public Property ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR InArgument
    ''' </summary>
    Public Property ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
    
    ''' <summary>
    ''' ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID InArgument
    ''' </summary>
    Public Property ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    ''' <summary>
    ''' ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID InArgument
    ''' </summary>
    Public Property ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    
    #End Region
    
    ''' <summary>
    ''' When implemented in a derived class, Evaluates the activity.
    ''' </summary>
    ''' <param name="context">Specifies the <see cref="ActivityContext"/> for the current activity.</param>
    ''' <param name="fd">Specifies the form data object used to assign values.</param>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualSpouseBusinessAddFormData)
        Dim a As System.Activities.Activity = Me.LASTNAME.Expression
        If a IsNot Nothing Then fd.LASTNAME = LASTNAME.Get(context)
        a = Me.FIRSTNAME.Expression
        If a IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
        a = Me.MIDDLENAME.Expression
        If a IsNot Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
        a = Me.TITLECODEID.Expression
        If a IsNot Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
        a = Me.SUFFIXCODEID.Expression
        If a IsNot Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
        a = Me.NICKNAME.Expression
        If a IsNot Nothing Then fd.NICKNAME = NICKNAME.Get(context)
        a = Me.MAIDENNAME.Expression
        If a IsNot Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
        a = Me.BIRTHDATE.Expression
        If a IsNot Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
        a = Me.GENDERCODE.Expression
        If a IsNot Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
        a = Me.MARITALSTATUSCODEID.Expression
        If a IsNot Nothing Then fd.MARITALSTATUSCODEID = MARITALSTATUSCODEID.Get(context)
        a = Me.ADDRESS_ADDRESSTYPECODEID.Expression
        If a IsNot Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
        a = Me.ADDRESS_COUNTRYID.Expression
        If a IsNot Nothing Then fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
        a = Me.ADDRESS_ADDRESSBLOCK.Expression
        If a IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
        a = Me.ADDRESS_CITY.Expression
        If a IsNot Nothing Then fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
        a = Me.ADDRESS_STATEID.Expression
        If a IsNot Nothing Then fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
        a = Me.ADDRESS_POSTCODE.Expression
        If a IsNot Nothing Then fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
        a = Me.ADDRESS_DONOTMAIL.Expression
        If a IsNot Nothing Then fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
        a = Me.ADDRESS_DONOTMAILREASONCODEID.Expression
        If a IsNot Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = ADDRESS_DONOTMAILREASONCODEID.Get(context)
        a = Me.PHONE_PHONETYPECODEID.Expression
        If a IsNot Nothing Then fd.PHONE_PHONETYPECODEID = PHONE_PHONETYPECODEID.Get(context)
        a = Me.PHONE_NUMBER.Expression
        If a IsNot Nothing Then fd.PHONE_NUMBER = PHONE_NUMBER.Get(context)
        a = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression
        If a IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        a = Me.EMAILADDRESS_EMAILADDRESS.Expression
        If a IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
        a = Me.SKIP_ADDING_SECURITYGROUPS.Expression
        If a IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
        a = Me.EXISTINGSPOUSE.Expression
        If a IsNot Nothing Then fd.EXISTINGSPOUSE = EXISTINGSPOUSE.Get(context)
        a = Me.SPOUSEID.Expression
        If a IsNot Nothing Then fd.SPOUSEID = SPOUSEID.Get(context)
        a = Me.SPOUSE_LASTNAME.Expression
        If a IsNot Nothing Then fd.SPOUSE_LASTNAME = SPOUSE_LASTNAME.Get(context)
        a = Me.SPOUSE_FIRSTNAME.Expression
        If a IsNot Nothing Then fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
        a = Me.SPOUSE_MIDDLENAME.Expression
        If a IsNot Nothing Then fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
        a = Me.SPOUSE_TITLECODEID.Expression
        If a IsNot Nothing Then fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
        a = Me.SPOUSE_SUFFIXCODEID.Expression
        If a IsNot Nothing Then fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
        a = Me.SPOUSE_NICKNAME.Expression
        If a IsNot Nothing Then fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
        a = Me.SPOUSE_MAIDENNAME.Expression
        If a IsNot Nothing Then fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
        a = Me.SPOUSE_BIRTHDATE.Expression
        If a IsNot Nothing Then fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
        a = Me.SPOUSE_GENDERCODE.Expression
        If a IsNot Nothing Then fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
        a = Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression
        If a IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
        a = Me.SPOUSE_RECIPROCALTYPECODEID.Expression
        If a IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
        a = Me.SPOUSE_STARTDATE.Expression
        If a IsNot Nothing Then fd.SPOUSE_STARTDATE = SPOUSE_STARTDATE.Get(context)
        a = Me.COPYPRIMARYINFORMATION.Expression
        If a IsNot Nothing Then fd.COPYPRIMARYINFORMATION = COPYPRIMARYINFORMATION.Get(context)
        a = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression
        If a IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        a = Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression
        If a IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        a = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression
        If a IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        a = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression
        If a IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        a = Me.EXISTINGORGANIZATION.Expression
        If a IsNot Nothing Then fd.EXISTINGORGANIZATION = EXISTINGORGANIZATION.Get(context)
        a = Me.ORGANIZATIONID.Expression
        If a IsNot Nothing Then fd.ORGANIZATIONID = ORGANIZATIONID.Get(context)
        a = Me.ORGANIZATION_NAME.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_NAME = ORGANIZATION_NAME.Get(context)
        a = Me.ORGANIZATION_ADDRESSTYPECODEID.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_ADDRESSTYPECODEID = ORGANIZATION_ADDRESSTYPECODEID.Get(context)
        a = Me.ORGANIZATION_COUNTRYID.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_COUNTRYID = ORGANIZATION_COUNTRYID.Get(context)
        a = Me.ORGANIZATION_ADDRESSBLOCK.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_ADDRESSBLOCK = ORGANIZATION_ADDRESSBLOCK.Get(context)
        a = Me.ORGANIZATION_CITY.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_CITY = ORGANIZATION_CITY.Get(context)
        a = Me.ORGANIZATION_STATEID.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_STATEID = ORGANIZATION_STATEID.Get(context)
        a = Me.ORGANIZATION_POSTCODE.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_POSTCODE = ORGANIZATION_POSTCODE.Get(context)
        a = Me.ORGANIZATION_DONOTMAIL.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_DONOTMAIL = ORGANIZATION_DONOTMAIL.Get(context)
        a = Me.ORGANIZATION_DONOTMAILREASONCODEID.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_DONOTMAILREASONCODEID = ORGANIZATION_DONOTMAILREASONCODEID.Get(context)
        a = Me.ORGANIZATION_PHONETYPECODEID.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_PHONETYPECODEID = ORGANIZATION_PHONETYPECODEID.Get(context)
        a = Me.ORGANIZATION_NUMBER.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_NUMBER = ORGANIZATION_NUMBER.Get(context)
        a = Me.ORGANIZATION_RELATIONSHIPTYPECODEID.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_RELATIONSHIPTYPECODEID = ORGANIZATION_RELATIONSHIPTYPECODEID.Get(context)
        a = Me.ORGANIZATION_RECIPROCALTYPECODEID.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_RECIPROCALTYPECODEID = ORGANIZATION_RECIPROCALTYPECODEID.Get(context)
        a = Me.ORGANIZATION_STARTDATE.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_STARTDATE = ORGANIZATION_STARTDATE.Get(context)
        a = Me.ORGANIZATION_ENDDATE.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_ENDDATE = ORGANIZATION_ENDDATE.Get(context)
        a = Me.ISCONTACT.Expression
        If a IsNot Nothing Then fd.ISCONTACT = ISCONTACT.Get(context)
        a = Me.CONTACTTYPECODEID.Expression
        If a IsNot Nothing Then fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
        a = Me.ISPRIMARYCONTACT.Expression
        If a IsNot Nothing Then fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
        a = Me.POSITION.Expression
        If a IsNot Nothing Then fd.POSITION = POSITION.Get(context)
        a = Me.ISMATCHINGGIFTRELATIONSHIP.Expression
        If a IsNot Nothing Then fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
        a = Me.RECIPROCALRECOGNITIONTYPECODEID.Expression
        If a IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
        a = Me.PRIMARYRECOGNITIONTYPECODEID.Expression
        If a IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
        a = Me.ADDRESS_OMITFROMVALIDATION.Expression
        If a IsNot Nothing Then fd.ADDRESS_OMITFROMVALIDATION = ADDRESS_OMITFROMVALIDATION.Get(context)
        a = Me.ADDRESS_DPC.Expression
        If a IsNot Nothing Then fd.ADDRESS_DPC = ADDRESS_DPC.Get(context)
        a = Me.ADDRESS_CART.Expression
        If a IsNot Nothing Then fd.ADDRESS_CART = ADDRESS_CART.Get(context)
        a = Me.ADDRESS_LOT.Expression
        If a IsNot Nothing Then fd.ADDRESS_LOT = ADDRESS_LOT.Get(context)
        a = Me.ADDRESS_COUNTYCODEID.Expression
        If a IsNot Nothing Then fd.ADDRESS_COUNTYCODEID = ADDRESS_COUNTYCODEID.Get(context)
        a = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression
        If a IsNot Nothing Then fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
        a = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression
        If a IsNot Nothing Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
        a = Me.ADDRESS_VALIDATIONMESSAGE.Expression
        If a IsNot Nothing Then fd.ADDRESS_VALIDATIONMESSAGE = ADDRESS_VALIDATIONMESSAGE.Get(context)
        a = Me.ADDRESS_CERTIFICATIONDATA.Expression
        If a IsNot Nothing Then fd.ADDRESS_CERTIFICATIONDATA = ADDRESS_CERTIFICATIONDATA.Get(context)
        a = Me.ORGANIZATION_OMITFROMVALIDATION.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_OMITFROMVALIDATION = ORGANIZATION_OMITFROMVALIDATION.Get(context)
        a = Me.ORGANIZATION_DPC.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_DPC = ORGANIZATION_DPC.Get(context)
        a = Me.ORGANIZATION_CART.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_CART = ORGANIZATION_CART.Get(context)
        a = Me.ORGANIZATION_LOT.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_LOT = ORGANIZATION_LOT.Get(context)
        a = Me.ORGANIZATION_COUNTYCODEID.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_COUNTYCODEID = ORGANIZATION_COUNTYCODEID.Get(context)
        a = Me.ORGANIZATION_CONGRESSIONALDISTRICTCODEID.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_CONGRESSIONALDISTRICTCODEID = ORGANIZATION_CONGRESSIONALDISTRICTCODEID.Get(context)
        a = Me.ORGANIZATION_LASTVALIDATIONATTEMPTDATE.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_LASTVALIDATIONATTEMPTDATE = ORGANIZATION_LASTVALIDATIONATTEMPTDATE.Get(context)
        a = Me.ORGANIZATION_VALIDATIONMESSAGE.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_VALIDATIONMESSAGE = ORGANIZATION_VALIDATIONMESSAGE.Get(context)
        a = Me.ORGANIZATION_CERTIFICATIONDATA.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_CERTIFICATIONDATA = ORGANIZATION_CERTIFICATIONDATA.Get(context)
        a = Me.ISSPOUSERELATIONSHIP.Expression
        If a IsNot Nothing Then fd.ISSPOUSERELATIONSHIP = ISSPOUSERELATIONSHIP.Get(context)
        a = Me.HOUSEHOLDCOPYPRIMARYCONTACTINFO.Expression
        If a IsNot Nothing Then fd.HOUSEHOLDCOPYPRIMARYCONTACTINFO = HOUSEHOLDCOPYPRIMARYCONTACTINFO.Get(context)
        a = Me.JOBCATEGORYCODEID.Expression
        If a IsNot Nothing Then fd.JOBCATEGORYCODEID = JOBCATEGORYCODEID.Get(context)
        a = Me.CAREERLEVELCODEID.Expression
        If a IsNot Nothing Then fd.CAREERLEVELCODEID = CAREERLEVELCODEID.Get(context)
        a = Me.ADDRESS_INFOSOURCECODEID.Expression
        If a IsNot Nothing Then fd.ADDRESS_INFOSOURCECODEID = ADDRESS_INFOSOURCECODEID.Get(context)
        a = Me.ORGANIZATION_INFOSOURCECODEID.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_INFOSOURCECODEID = ORGANIZATION_INFOSOURCECODEID.Get(context)
        a = Me.TITLE2CODEID.Expression
        If a IsNot Nothing Then fd.TITLE2CODEID = TITLE2CODEID.Get(context)
        a = Me.SUFFIX2CODEID.Expression
        If a IsNot Nothing Then fd.SUFFIX2CODEID = SUFFIX2CODEID.Get(context)
        a = Me.SPOUSE_TITLE2CODEID.Expression
        If a IsNot Nothing Then fd.SPOUSE_TITLE2CODEID = SPOUSE_TITLE2CODEID.Get(context)
        a = Me.SPOUSE_SUFFIX2CODEID.Expression
        If a IsNot Nothing Then fd.SPOUSE_SUFFIX2CODEID = SPOUSE_SUFFIX2CODEID.Get(context)
        a = Me.SKIP_ADDING_SITES.Expression
        If a IsNot Nothing Then fd.SKIP_ADDING_SITES = SKIP_ADDING_SITES.Get(context)
        a = Me.ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        a = Me.ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR = ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        a = Me.ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        a = Me.ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR = ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        a = Me.ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID = ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID.Get(context)
        a = Me.ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID.Expression
        If a IsNot Nothing Then fd.ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID = ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
    End Sub
    
End Class
End Namespace
#End If
