Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent

Namespace EditForms.Constituent

    ''' <summary>
    ''' Represents an initialization of ConstituentUpdateBatchTemplateEditFormData
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentUpdateBatchTemplateEditForm (Assign Values)")> _
    Public NotInheritable Class ConstituentUpdateBatchTemplateEditFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentUpdateBatchTemplateEditFormData)

        ''' Represents Assigns the VALIDATEONLY Property to a System.Nullable`1[[System.Boolean, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property VALIDATEONLY As InArgument(Of System.Nullable(Of Boolean))

        ''' Represents Assigns the CONSTITUENTTYPECODE Property to a Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditFormData.CONSTITUENTTYPECODEVALUES Value
        Public Property CONSTITUENTTYPECODE As InArgument(Of ConstituentUpdateBatchTemplateEditFormData.CONSTITUENTTYPECODEVALUES)

        ''' Represents Assigns the BIRTHDATE Property to a FuzzyDate Value
        Public Property BIRTHDATE As InArgument(Of FuzzyDate)

        ''' Represents Assigns the FIRSTNAME Property to a System.String Value
        Public Property FIRSTNAME As InArgument(Of System.String)

        ''' Represents Assigns the GENDERCODE Property to a Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditFormData.GENDERCODEVALUES Value
        Public Property GENDERCODE As InArgument(Of ConstituentUpdateBatchTemplateEditFormData.GENDERCODEVALUES)

        ''' Represents Assigns the GIVESANONYMOUSLY Property to a System.Nullable`1[[System.Boolean, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property GIVESANONYMOUSLY As InArgument(Of System.Nullable(Of Boolean))

        ''' Represents Assigns the KEYNAME Property to a System.String Value
        Public Property KEYNAME As InArgument(Of System.String)

        ''' Represents Assigns the LOOKUPID Property to a System.String Value
        Public Property LOOKUPID As InArgument(Of System.String)

        ''' Represents Assigns the MAIDENNAME Property to a System.String Value
        Public Property MAIDENNAME As InArgument(Of System.String)

        ''' Represents Assigns the MIDDLENAME Property to a System.String Value
        Public Property MIDDLENAME As InArgument(Of System.String)

        ''' Represents Assigns the NICKNAME Property to a System.String Value
        Public Property NICKNAME As InArgument(Of System.String)

        ''' Represents Assigns the SUFFIXCODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the TITLECODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property TITLECODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the WEBADDRESS Property to a System.String Value
        Public Property WEBADDRESS As InArgument(Of System.String)

        ''' Represents Assigns the DECEASED Property to a System.Nullable`1[[System.Boolean, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property DECEASED As InArgument(Of System.Nullable(Of Boolean))

        ''' Represents Assigns the DECEASEDDATE Property to a FuzzyDate Value
        Public Property DECEASEDDATE As InArgument(Of FuzzyDate)

        ''' Represents Assigns the CONSTITUENT_SITEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property CONSTITUENT_SITEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the PROSPECTMANAGERFUNDRAISERID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property PROSPECTMANAGERFUNDRAISERID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the GROUPTYPEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property GROUPTYPEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the GROUPDESCRIPTION Property to a System.String Value
        Public Property GROUPDESCRIPTION As InArgument(Of System.String)

        ''' Represents Assigns the GROUPSTARTDATE Property to a System.Nullable`1[[System.DateTime, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property GROUPSTARTDATE As InArgument(Of System.Nullable(Of DateTime))

        ''' Represents Assigns the ORG_INDUSTRYCODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property ORG_INDUSTRYCODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the ORG_NUMEMPLOYEES Property to a System.Nullable`1[[System.Int32, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property ORG_NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))

        ''' Represents Assigns the ORG_NUMSUBSIDIARIES Property to a System.Nullable`1[[System.Int32, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property ORG_NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))

        ''' Represents Assigns the ORG_PARENTCORPID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property ORG_PARENTCORPID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the MARITALSTATUSCODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property MARITALSTATUSCODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the SPOUSE_ID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property SPOUSE_ID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the SPOUSE_TITLECODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property SPOUSE_TITLECODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the SPOUSE_FIRSTNAME Property to a System.String Value
        Public Property SPOUSE_FIRSTNAME As InArgument(Of System.String)

        ''' Represents Assigns the SPOUSE_NICKNAME Property to a System.String Value
        Public Property SPOUSE_NICKNAME As InArgument(Of System.String)

        ''' Represents Assigns the SPOUSE_MIDDLENAME Property to a System.String Value
        Public Property SPOUSE_MIDDLENAME As InArgument(Of System.String)

        ''' Represents Assigns the SPOUSE_MAIDENNAME Property to a System.String Value
        Public Property SPOUSE_MAIDENNAME As InArgument(Of System.String)

        ''' Represents Assigns the SPOUSE_LASTNAME Property to a System.String Value
        Public Property SPOUSE_LASTNAME As InArgument(Of System.String)

        ''' Represents Assigns the SPOUSE_SUFFIXCODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property SPOUSE_SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the SPOUSE_BIRTHDATE Property to a FuzzyDate Value
        Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)

        ''' Represents Assigns the SPOUSE_GENDERCODE Property to a Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditFormData.SPOUSE_GENDERCODEVALUES Value
        Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentUpdateBatchTemplateEditFormData.SPOUSE_GENDERCODEVALUES)

        ''' Represents Assigns the SPOUSE_LOOKUPID Property to a System.String Value
        Public Property SPOUSE_LOOKUPID As InArgument(Of System.String)

        ''' Represents Assigns the SPOUSE_RELATIONSHIPTYPECODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the SPOUSE_RECIPROCALTYPECODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_ID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_ID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_ADDRESSBLOCK Property to a System.String Value
        Public Property BUSINESS_ADDRESSBLOCK As InArgument(Of System.String)

        ''' Represents Assigns the BUSINESS_ADDRESSTYPECODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_CART Property to a System.String Value
        Public Property BUSINESS_CART As InArgument(Of System.String)

        ''' Represents Assigns the BUSINESS_CITY Property to a System.String Value
        Public Property BUSINESS_CITY As InArgument(Of System.String)

        ''' Represents Assigns the BUSINESS_COUNTRYID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_COUNTRYID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_DONOTMAIL Property to a System.Nullable`1[[System.Boolean, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))

        ''' Represents Assigns the BUSINESS_DONOTMAILREASONCODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_DPC Property to a System.String Value
        Public Property BUSINESS_DPC As InArgument(Of System.String)

        ''' Represents Assigns the BUSINESS_EMAILADDRESS Property to a System.String Value
        Public Property BUSINESS_EMAILADDRESS As InArgument(Of System.String)

        ''' Represents Assigns the BUSINESS_EMAILADDRESSTYPECODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_INDUSTRYCODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_INDUSTRYCODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_LOOKUPID Property to a System.String Value
        Public Property BUSINESS_LOOKUPID As InArgument(Of System.String)

        ''' Represents Assigns the BUSINESS_LOT Property to a System.String Value
        Public Property BUSINESS_LOT As InArgument(Of System.String)

        ''' Represents Assigns the BUSINESS_NAME Property to a System.String Value
        Public Property BUSINESS_NAME As InArgument(Of System.String)

        ''' Represents Assigns the BUSINESS_NUMEMPLOYEES Property to a System.Nullable`1[[System.Int32, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))

        ''' Represents Assigns the BUSINESS_NUMSUBSIDIARIES Property to a System.Nullable`1[[System.Int32, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))

        ''' Represents Assigns the BUSINESS_PARENTCORPID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_PARENTCORPID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_PHONENUMBER Property to a System.String Value
        Public Property BUSINESS_PHONENUMBER As InArgument(Of System.String)

        ''' Represents Assigns the BUSINESS_PHONE_COUNTRYID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_PHONE_COUNTRYID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_PHONETYPECODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_PHONETYPECODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_RELATIONSHIPTYPECODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_RECIPROCALTYPECODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_STATEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_STATEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_WEBADDRESS Property to a System.String Value
        Public Property BUSINESS_WEBADDRESS As InArgument(Of System.String)

        ''' Represents Assigns the BUSINESS_POSTCODE Property to a System.String Value
        Public Property BUSINESS_POSTCODE As InArgument(Of System.String)

        ''' Represents Assigns the SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS Property to a System.Nullable`1[[System.Boolean, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))

        ''' Represents Assigns the BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR Property to a System.Decimal Value
        Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of System.Decimal)

        ''' Represents Assigns the BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS Property to a System.Nullable`1[[System.Boolean, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))

        ''' Represents Assigns the BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR Property to a System.Decimal Value
        Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of System.Decimal)

        ''' Represents Assigns the BUSINESS_PRIMARYRECOGNITIONTYPECODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_RECIPROCALRECOGNITIONTYPECODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BUSINESS_EMAILADDRESSSTARTDATE Property to a System.Nullable`1[[System.DateTime, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BUSINESS_EMAILADDRESSSTARTDATE As InArgument(Of System.Nullable(Of DateTime))

        ''' Represents Assigns the SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS Property to a System.Nullable`1[[System.Boolean, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))

        ''' Represents Assigns the SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR Property to a System.Decimal Value
        Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of System.Decimal)

        ''' Represents Assigns the SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS Property to a System.Nullable`1[[System.Boolean, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))

        ''' Represents Assigns the SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR Property to a System.Decimal Value
        Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of System.Decimal)

        ''' Represents Assigns the SPOUSE_PRIMARYRECOGNITIONTYPECODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the SPOUSE_RECIPROCALRECOGNITIONTYPECODEID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BATCHOWNERID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BATCHOWNERID As InArgument(Of System.Nullable(Of Guid))

        ''' Represents Assigns the BATCHROWID Property to a System.Nullable`1[[System.Guid, mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089]] Value
        Public Property BATCHROWID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' Copies into fd only the arguments that were bound to an expression. The test is on the
        ''' binding, not on the value. An argument left unbound leaves its field on fd exactly as it
        ''' was. An argument bound to an expression that yields Nothing still writes, and so clears
        ''' the field. Each line reads only its own argument and writes only its own field, and no
        ''' line reads fd. Lines can therefore be added, dropped or reordered without changing what
        ''' the other lines write.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentUpdateBatchTemplateEditFormData)
            ' VALIDATEONLY is copied onto fd like any other field. This step only sets it and
            ' takes no action on it.
            If VALIDATEONLY.Expression IsNot Nothing Then fd.VALIDATEONLY = VALIDATEONLY.Get(context)
            ' CONSTITUENTTYPECODE, GENDERCODE and SPOUSE_GENDERCODE are not wrapped in Nullable
            ' here, unlike the Guid, Boolean, Integer and DateTime arguments.
            If CONSTITUENTTYPECODE.Expression IsNot Nothing Then fd.CONSTITUENTTYPECODE = CONSTITUENTTYPECODE.Get(context)
            If BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
            If FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
            If GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
            If GIVESANONYMOUSLY.Expression IsNot Nothing Then fd.GIVESANONYMOUSLY = GIVESANONYMOUSLY.Get(context)
            If KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = KEYNAME.Get(context)
            If LOOKUPID.Expression IsNot Nothing Then fd.LOOKUPID = LOOKUPID.Get(context)
            If MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
            If MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
            If NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = NICKNAME.Get(context)
            ' For the Nullable(Of Guid) arguments, a bound expression that yields Nothing sets the
            ' field to Nothing. That is the way to clear a code through this step, while leaving
            ' the argument unbound keeps the existing code.
            If SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
            If TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
            If WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
            ' DECEASED and DECEASEDDATE are independent. Binding DECEASED to True does not fill
            ' DECEASEDDATE, and binding it to False does not clear the date.
            If DECEASED.Expression IsNot Nothing Then fd.DECEASED = DECEASED.Get(context)
            If DECEASEDDATE.Expression IsNot Nothing Then fd.DECEASEDDATE = DECEASEDDATE.Get(context)
            If CONSTITUENT_SITEID.Expression IsNot Nothing Then fd.CONSTITUENT_SITEID = CONSTITUENT_SITEID.Get(context)
            If PROSPECTMANAGERFUNDRAISERID.Expression IsNot Nothing Then fd.PROSPECTMANAGERFUNDRAISERID = PROSPECTMANAGERFUNDRAISERID.Get(context)
            If GROUPTYPEID.Expression IsNot Nothing Then fd.GROUPTYPEID = GROUPTYPEID.Get(context)
            If GROUPDESCRIPTION.Expression IsNot Nothing Then fd.GROUPDESCRIPTION = GROUPDESCRIPTION.Get(context)
            ' Nullable(Of DateTime), so a bound expression of Nothing clears the start date.
            If GROUPSTARTDATE.Expression IsNot Nothing Then fd.GROUPSTARTDATE = GROUPSTARTDATE.Get(context)
            ' The ORG_ fields are distinct from the BUSINESS_ fields of the same kind, such as
            ' industry code, employee and subsidiary counts, and parent corporation. A value bound
            ' to one is never copied to the other.
            If ORG_INDUSTRYCODEID.Expression IsNot Nothing Then fd.ORG_INDUSTRYCODEID = ORG_INDUSTRYCODEID.Get(context)
            ' A bound expression of Nothing writes Nothing here rather than 0, because the
            ' argument is Nullable(Of Integer).
            If ORG_NUMEMPLOYEES.Expression IsNot Nothing Then fd.ORG_NUMEMPLOYEES = ORG_NUMEMPLOYEES.Get(context)
            If ORG_NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.ORG_NUMSUBSIDIARIES = ORG_NUMSUBSIDIARIES.Get(context)
            If ORG_PARENTCORPID.Expression IsNot Nothing Then fd.ORG_PARENTCORPID = ORG_PARENTCORPID.Get(context)
            If MARITALSTATUSCODEID.Expression IsNot Nothing Then fd.MARITALSTATUSCODEID = MARITALSTATUSCODEID.Get(context)
            ' Binding SPOUSE_ID does not set any spouse name, code or date field. Binding those
            ' fields does not set SPOUSE_ID either, so each must be bound on its own.
            If SPOUSE_ID.Expression IsNot Nothing Then fd.SPOUSE_ID = SPOUSE_ID.Get(context)
            If SPOUSE_TITLECODEID.Expression IsNot Nothing Then fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
            If SPOUSE_FIRSTNAME.Expression IsNot Nothing Then fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
            If SPOUSE_NICKNAME.Expression IsNot Nothing Then fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
            If SPOUSE_MIDDLENAME.Expression IsNot Nothing Then fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
            If SPOUSE_MAIDENNAME.Expression IsNot Nothing Then fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
            If SPOUSE_LASTNAME.Expression IsNot Nothing Then fd.SPOUSE_LASTNAME = SPOUSE_LASTNAME.Get(context)
            If SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
            If SPOUSE_BIRTHDATE.Expression IsNot Nothing Then fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
            If SPOUSE_GENDERCODE.Expression IsNot Nothing Then fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
            If SPOUSE_LOOKUPID.Expression IsNot Nothing Then fd.SPOUSE_LOOKUPID = SPOUSE_LOOKUPID.Get(context)
            ' Relationship and reciprocal type are set independently; binding one leaves the other
            ' as fd already had it.
            If SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
            If SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
            ' Binding BUSINESS_ID leaves every other BUSINESS_ field unchanged. Address, phone,
            ' email and relationship fields are each copied only from their own argument.
            If BUSINESS_ID.Expression IsNot Nothing Then fd.BUSINESS_ID = BUSINESS_ID.Get(context)
            If BUSINESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.BUSINESS_ADDRESSBLOCK = BUSINESS_ADDRESSBLOCK.Get(context)
            If BUSINESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_ADDRESSTYPECODEID = BUSINESS_ADDRESSTYPECODEID.Get(context)
            If BUSINESS_CART.Expression IsNot Nothing Then fd.BUSINESS_CART = BUSINESS_CART.Get(context)
            If BUSINESS_CITY.Expression IsNot Nothing Then fd.BUSINESS_CITY = BUSINESS_CITY.Get(context)
            If BUSINESS_COUNTRYID.Expression IsNot Nothing Then fd.BUSINESS_COUNTRYID = BUSINESS_COUNTRYID.Get(context)
            ' The do-not-mail flag and its reason code are written independently. Setting the flag
            ' to False here does not clear the reason code.
            If BUSINESS_DONOTMAIL.Expression IsNot Nothing Then fd.BUSINESS_DONOTMAIL = BUSINESS_DONOTMAIL.Get(context)
            If BUSINESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.BUSINESS_DONOTMAILREASONCODEID = BUSINESS_DONOTMAILREASONCODEID.Get(context)
            If BUSINESS_DPC.Expression IsNot Nothing Then fd.BUSINESS_DPC = BUSINESS_DPC.Get(context)
            If BUSINESS_EMAILADDRESS.Expression IsNot Nothing Then fd.BUSINESS_EMAILADDRESS = BUSINESS_EMAILADDRESS.Get(context)
            If BUSINESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_EMAILADDRESSTYPECODEID = BUSINESS_EMAILADDRESSTYPECODEID.Get(context)
            If BUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then fd.BUSINESS_INDUSTRYCODEID = BUSINESS_INDUSTRYCODEID.Get(context)
            If BUSINESS_LOOKUPID.Expression IsNot Nothing Then fd.BUSINESS_LOOKUPID = BUSINESS_LOOKUPID.Get(context)
            If BUSINESS_LOT.Expression IsNot Nothing Then fd.BUSINESS_LOT = BUSINESS_LOT.Get(context)
            If BUSINESS_NAME.Expression IsNot Nothing Then fd.BUSINESS_NAME = BUSINESS_NAME.Get(context)
            ' Nullable(Of Integer) like the ORG_ counts, so Nothing clears the field instead of
            ' writing 0.
            If BUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then fd.BUSINESS_NUMEMPLOYEES = BUSINESS_NUMEMPLOYEES.Get(context)
            If BUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.BUSINESS_NUMSUBSIDIARIES = BUSINESS_NUMSUBSIDIARIES.Get(context)
            If BUSINESS_PARENTCORPID.Expression IsNot Nothing Then fd.BUSINESS_PARENTCORPID = BUSINESS_PARENTCORPID.Get(context)
            If BUSINESS_PHONENUMBER.Expression IsNot Nothing Then fd.BUSINESS_PHONENUMBER = BUSINESS_PHONENUMBER.Get(context)
            If BUSINESS_PHONE_COUNTRYID.Expression IsNot Nothing Then fd.BUSINESS_PHONE_COUNTRYID = BUSINESS_PHONE_COUNTRYID.Get(context)
            If BUSINESS_PHONETYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_PHONETYPECODEID = BUSINESS_PHONETYPECODEID.Get(context)
            If BUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_RELATIONSHIPTYPECODEID = BUSINESS_RELATIONSHIPTYPECODEID.Get(context)
            If BUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_RECIPROCALTYPECODEID = BUSINESS_RECIPROCALTYPECODEID.Get(context)
            If BUSINESS_STATEID.Expression IsNot Nothing Then fd.BUSINESS_STATEID = BUSINESS_STATEID.Get(context)
            If BUSINESS_WEBADDRESS.Expression IsNot Nothing Then fd.BUSINESS_WEBADDRESS = BUSINESS_WEBADDRESS.Get(context)
            If BUSINESS_POSTCODE.Expression IsNot Nothing Then fd.BUSINESS_POSTCODE = BUSINESS_POSTCODE.Get(context)
            ' The SIMPLELIST fields are written only from their own arguments. Binding
            ' SPOUSE_RELATIONSHIPTYPECODEID does not fill this field, and binding this one does
            ' not fill that. A workflow that needs both must bind both.
            If SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
            If SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
            ' Same as the spouse pair: separate from the business relationship and reciprocal type
            ' fields, with no value copied between them.
            If BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
            If BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
            ' The EXISTS flag and the MATCHFACTOR beside it are separate fields with separate
            ' bindings. Setting the flag to False here does not reset the factor, and binding the
            ' factor does not set the flag.
            If BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            ' The match factor arguments are Decimal, not Nullable, so a bound one always writes a
            ' number. In Visual Basic an expression of Nothing for a Decimal yields 0. For
            ' example, bound to 0.5 it writes 0.5, bound to Nothing it writes 0, and left unbound
            ' it keeps whatever fd held. Leaving the argument unbound is the only way to keep the
            ' earlier value.
            If BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            ' As with the primary pair, the reciprocal EXISTS flag and its MATCHFACTOR are written
            ' independently of each other.
            If BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            If BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
            If BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            ' The email start date is written separately from the email address and its type.
            ' Changing the address here leaves the date as fd had it unless this argument is also
            ' bound.
            If BUSINESS_EMAILADDRESSSTARTDATE.Expression IsNot Nothing Then fd.BUSINESS_EMAILADDRESSSTARTDATE = BUSINESS_EMAILADDRESSSTARTDATE.Get(context)
            ' The spouse soft credit fields follow the same rules as the business ones. Each flag
            ' and factor is written only from its own argument.
            If SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            ' Decimal like the business factors, so a bound expression of Nothing writes 0 rather
            ' than leaving the field unset.
            If SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            If SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            ' Decimal as well; only leaving this argument unbound preserves the value already on
            ' fd.
            If SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            If SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
            If SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            ' The batch owner and batch row are copied last, but as with every line here the
            ' position has no effect on the result. An unbound BATCHROWID keeps whatever row id fd
            ' already carried.
            If BATCHOWNERID.Expression IsNot Nothing Then fd.BATCHOWNERID = BATCHOWNERID.Get(context)
            If BATCHROWID.Expression IsNot Nothing Then fd.BATCHROWID = BATCHROWID.Get(context)
        End Sub
    End Class

End Namespace
