' Wraps a constituent update batch template add form as a Windows Workflow Foundation activity,
' with one InArgument property for each form field. ExecuteDataFormLoad gets a form data object
' from the web API client's LoadData, using only the DorveTecWebServiceProvider it is handed.
' AssignValuesToFormData copies into a form data object only those arguments a workflow author has
' bound to an expression, so unbound fields keep whatever value the object already holds. Both are
' protected overrides of AddForm and neither calls the other. The four CatalogSpec properties
' return fixed strings that describe the form to the catalog.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Constituent

    ''' <summary>
    ''' The Designer attribute ties the activity to AddFormDesigner on the workflow design surface,
    ''' and ActivityToolboxInfo names the embedded toolbox image resource and the label the activity
    ''' shows in the toolbox.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Designer(GetType(AddFormDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchTemplateAddForm")>
    Public NotInheritable Class ConstituentUpdateBatchTemplateAddForm
        Inherits AddForm(Of ConstituentUpdateBatchTemplateAddFormData)

        ''' <summary>
        ''' Each property maps by identical name to a field of
        ''' ConstituentUpdateBatchTemplateAddFormData, and its type parameter must match that
        ''' field's type, because AssignValuesToFormData assigns the value with no conversion.
        ''' </summary>
        Public Property VALIDATEONLY As InArgument(Of Nullable(Of Boolean))
        ''' <summary>
        ''' The enum types come from nested types of the form data class, so the values a workflow
        ''' can supply are limited to the members that class defines.
        ''' </summary>
        Public Property CONSTITUENTTYPECODE As InArgument(Of ConstituentUpdateBatchTemplateAddFormData.CONSTITUENTTYPECODEVALUES)
        ''' <summary>
        ''' FuzzyDate is taken from the imported WebAPI namespace rather than DateTime, unlike
        ''' GROUPSTARTDATE and BUSINESS_EMAILADDRESSSTARTDATE, which use Nullable(Of DateTime).
        ''' </summary>
        Public Property BIRTHDATE As InArgument(Of FuzzyDate)
        Public Property FIRSTNAME As InArgument(Of String)
        Public Property GENDERCODE As InArgument(Of ConstituentUpdateBatchTemplateAddFormData.GENDERCODEVALUES)
        Public Property GIVESANONYMOUSLY As InArgument(Of Nullable(Of Boolean))
        Public Property KEYNAME As InArgument(Of String)
        Public Property LOOKUPID As InArgument(Of String)
        Public Property MAIDENNAME As InArgument(Of String)
        Public Property MIDDLENAME As InArgument(Of String)
        Public Property NICKNAME As InArgument(Of String)
        ''' <summary>
        ''' Code table references are Nullable(Of Guid), so a bound expression can yield Nothing and
        ''' clear the field on the form data.
        ''' </summary>
        Public Property SUFFIXCODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property TITLECODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property WEBADDRESS As InArgument(Of String)
        Public Property DECEASED As InArgument(Of Nullable(Of Boolean))
        Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
        ''' <summary>
        ''' Most remaining properties are grouped by prefix (CONSTITUENT_, GROUP, ORG_, SPOUSE_,
        ''' BUSINESS_), and each group is copied as one contiguous block in AssignValuesToFormData.
        ''' </summary>
        Public Property CONSTITUENT_SITEID As InArgument(Of Nullable(Of System.Guid))
        Public Property PROSPECTMANAGERFUNDRAISERID As InArgument(Of Nullable(Of System.Guid))
        Public Property GROUPTYPEID As InArgument(Of Nullable(Of System.Guid))
        Public Property GROUPDESCRIPTION As InArgument(Of String)
        Public Property GROUPSTARTDATE As InArgument(Of Nullable(Of System.DateTime))
        Public Property ORG_INDUSTRYCODEID As InArgument(Of Nullable(Of System.Guid))
        ''' <summary>
        ''' Counts are Nullable(Of Integer), so a bound expression that yields Nothing is copied as
        ''' Nothing rather than as zero.
        ''' </summary>
        Public Property ORG_NUMEMPLOYEES As InArgument(Of Nullable(Of Integer))
        Public Property ORG_NUMSUBSIDIARIES As InArgument(Of Nullable(Of Integer))
        Public Property ORG_PARENTCORPID As InArgument(Of Nullable(Of System.Guid))
        Public Property MARITALSTATUSCODEID As InArgument(Of Nullable(Of System.Guid))
        ''' <summary>
        ''' The SPOUSE_ block mirrors the constituent's own name, title, suffix, birth date, gender
        ''' and lookup ID fields, and adds two relationship type code IDs.
        ''' </summary>
        Public Property SPOUSE_ID As InArgument(Of Nullable(Of System.Guid))
        Public Property SPOUSE_TITLECODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
        Public Property SPOUSE_NICKNAME As InArgument(Of String)
        Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
        Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
        Public Property SPOUSE_LASTNAME As InArgument(Of String)
        Public Property SPOUSE_SUFFIXCODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
        Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentUpdateBatchTemplateAddFormData.SPOUSE_GENDERCODEVALUES)
        Public Property SPOUSE_LOOKUPID As InArgument(Of String)
        Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of Nullable(Of System.Guid))
        ''' <summary>
        ''' The BUSINESS_ block combines name, address, phone, email and organization figures in one
        ''' set of arguments, each copied independently of the others.
        ''' </summary>
        Public Property BUSINESS_ID As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_ADDRESSBLOCK As InArgument(Of String)
        Public Property BUSINESS_ADDRESSTYPECODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_CART As InArgument(Of String)
        Public Property BUSINESS_CITY As InArgument(Of String)
        Public Property BUSINESS_COUNTRYID As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_DONOTMAIL As InArgument(Of Nullable(Of Boolean))
        Public Property BUSINESS_DONOTMAILREASONCODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_DPC As InArgument(Of String)
        Public Property BUSINESS_EMAILADDRESS As InArgument(Of String)
        Public Property BUSINESS_EMAILADDRESSTYPECODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_INDUSTRYCODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_LOOKUPID As InArgument(Of String)
        Public Property BUSINESS_LOT As InArgument(Of String)
        Public Property BUSINESS_NAME As InArgument(Of String)
        Public Property BUSINESS_NUMEMPLOYEES As InArgument(Of Nullable(Of Integer))
        Public Property BUSINESS_NUMSUBSIDIARIES As InArgument(Of Nullable(Of Integer))
        Public Property BUSINESS_PARENTCORPID As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_PHONENUMBER As InArgument(Of String)
        Public Property BUSINESS_PHONE_COUNTRYID As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_PHONETYPECODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_RECIPROCALTYPECODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_STATEID As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_WEBADDRESS As InArgument(Of String)
        Public Property BUSINESS_POSTCODE As InArgument(Of String)
        ''' <summary>
        ''' These SIMPLELIST variants sit beside the SPOUSE_ and BUSINESS_ relationship and
        ''' reciprocal type code IDs as separate arguments with their own fields; binding one does
        ''' not set its counterpart.
        ''' </summary>
        Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of Nullable(Of System.Guid))
        Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
        ''' <summary>
        ''' Unlike its neighbours, the match factor is a plain Decimal, not Nullable, so a bound
        ''' argument always writes a number and can never clear the field to Nothing.
        ''' </summary>
        Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
        Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property BUSINESS_EMAILADDRESSSTARTDATE As InArgument(Of Nullable(Of System.DateTime))
        Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
        ''' <summary>
        ''' Same Decimal rule as the business match factors: binding the argument always writes a
        ''' concrete value.
        ''' </summary>
        Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
        Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of System.Guid))
        Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of System.Guid))
        ''' <summary>
        ''' Listed last and copied last, but each copy touches only its own field, so the order of
        ''' these properties does not matter.
        ''' </summary>
        Public Property BATCHOWNERID As InArgument(Of Nullable(Of System.Guid))

        ''' <summary>
        ''' Reads every argument through the activity context, because an InArgument value can only
        ''' be fetched with the context of the running activity. Each property must itself be set,
        ''' since its Expression is read directly. The outcome depends only on Expression: if
        ''' FIRSTNAME is unbound, fd.FIRSTNAME keeps its current value; if FIRSTNAME is bound to an
        ''' expression that returns Nothing, fd.FIRSTNAME becomes Nothing. Leaving an argument
        ''' unbound and binding it to Nothing therefore have different effects on fd.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentUpdateBatchTemplateAddFormData)
            ' The same test-then-copy pattern repeats for each argument, so adding a property
            ' without a matching line here means its value never reaches the form data.
            If VALIDATEONLY.Expression IsNot Nothing Then fd.VALIDATEONLY = VALIDATEONLY.Get(context)
            ' An enum argument that is bound always overwrites the field with one of the enum's
            ' members.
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
            If SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
            If TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
            If WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
            If DECEASED.Expression IsNot Nothing Then fd.DECEASED = DECEASED.Get(context)
            If DECEASEDDATE.Expression IsNot Nothing Then fd.DECEASEDDATE = DECEASEDDATE.Get(context)
            ' Site, prospect manager and group type arguments are Guid references, copied
            ' unchanged with no lookup or check here.
            If CONSTITUENT_SITEID.Expression IsNot Nothing Then fd.CONSTITUENT_SITEID = CONSTITUENT_SITEID.Get(context)
            If PROSPECTMANAGERFUNDRAISERID.Expression IsNot Nothing Then fd.PROSPECTMANAGERFUNDRAISERID = PROSPECTMANAGERFUNDRAISERID.Get(context)
            If GROUPTYPEID.Expression IsNot Nothing Then fd.GROUPTYPEID = GROUPTYPEID.Get(context)
            If GROUPDESCRIPTION.Expression IsNot Nothing Then fd.GROUPDESCRIPTION = GROUPDESCRIPTION.Get(context)
            If GROUPSTARTDATE.Expression IsNot Nothing Then fd.GROUPSTARTDATE = GROUPSTARTDATE.Get(context)
            If ORG_INDUSTRYCODEID.Expression IsNot Nothing Then fd.ORG_INDUSTRYCODEID = ORG_INDUSTRYCODEID.Get(context)
            If ORG_NUMEMPLOYEES.Expression IsNot Nothing Then fd.ORG_NUMEMPLOYEES = ORG_NUMEMPLOYEES.Get(context)
            If ORG_NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.ORG_NUMSUBSIDIARIES = ORG_NUMSUBSIDIARIES.Get(context)
            If ORG_PARENTCORPID.Expression IsNot Nothing Then fd.ORG_PARENTCORPID = ORG_PARENTCORPID.Get(context)
            If MARITALSTATUSCODEID.Expression IsNot Nothing Then fd.MARITALSTATUSCODEID = MARITALSTATUSCODEID.Get(context)
            ' A spouse argument is copied even when SPOUSE_ID is unbound, because each line checks
            ' only its own argument and never a related one.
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
            If SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
            If SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
            ' Business fields follow the same rule: BUSINESS_ID being unbound does not stop the
            ' business name or address arguments from being copied.
            If BUSINESS_ID.Expression IsNot Nothing Then fd.BUSINESS_ID = BUSINESS_ID.Get(context)
            If BUSINESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.BUSINESS_ADDRESSBLOCK = BUSINESS_ADDRESSBLOCK.Get(context)
            If BUSINESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_ADDRESSTYPECODEID = BUSINESS_ADDRESSTYPECODEID.Get(context)
            If BUSINESS_CART.Expression IsNot Nothing Then fd.BUSINESS_CART = BUSINESS_CART.Get(context)
            If BUSINESS_CITY.Expression IsNot Nothing Then fd.BUSINESS_CITY = BUSINESS_CITY.Get(context)
            If BUSINESS_COUNTRYID.Expression IsNot Nothing Then fd.BUSINESS_COUNTRYID = BUSINESS_COUNTRYID.Get(context)
            If BUSINESS_DONOTMAIL.Expression IsNot Nothing Then fd.BUSINESS_DONOTMAIL = BUSINESS_DONOTMAIL.Get(context)
            If BUSINESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.BUSINESS_DONOTMAILREASONCODEID = BUSINESS_DONOTMAILREASONCODEID.Get(context)
            If BUSINESS_DPC.Expression IsNot Nothing Then fd.BUSINESS_DPC = BUSINESS_DPC.Get(context)
            If BUSINESS_EMAILADDRESS.Expression IsNot Nothing Then fd.BUSINESS_EMAILADDRESS = BUSINESS_EMAILADDRESS.Get(context)
            If BUSINESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_EMAILADDRESSTYPECODEID = BUSINESS_EMAILADDRESSTYPECODEID.Get(context)
            If BUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then fd.BUSINESS_INDUSTRYCODEID = BUSINESS_INDUSTRYCODEID.Get(context)
            If BUSINESS_LOOKUPID.Expression IsNot Nothing Then fd.BUSINESS_LOOKUPID = BUSINESS_LOOKUPID.Get(context)
            If BUSINESS_LOT.Expression IsNot Nothing Then fd.BUSINESS_LOT = BUSINESS_LOT.Get(context)
            If BUSINESS_NAME.Expression IsNot Nothing Then fd.BUSINESS_NAME = BUSINESS_NAME.Get(context)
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
            ' The SIMPLELIST fields are copied separately from the non-SIMPLELIST relationship
            ' fields above, so one of each pair can be set while the other keeps its existing
            ' value.
            If SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
            If SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
            If BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
            If BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
            ' Soft credit flags and Decimal match factors are copied independently, so a factor
            ' can be written even when the related flag argument is unbound.
            If BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            If BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            If BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
            If BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            If BUSINESS_EMAILADDRESSSTARTDATE.Expression IsNot Nothing Then fd.BUSINESS_EMAILADDRESSSTARTDATE = BUSINESS_EMAILADDRESSSTARTDATE.Get(context)
            If SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            If SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            If SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
            If SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            ' Last assignment; once it runs, fd holds every bound value and the method returns
            ' nothing.
            If BATCHOWNERID.Expression IsNot Nothing Then fd.BATCHOWNERID = BATCHOWNERID.Get(context)
        End Sub

        ''' <summary>
        ''' Returns the form data straight from the web API client's LoadData. The contextRecordId
        ''' parameter is not passed on, so the loaded data does not vary with it.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentUpdateBatchTemplateAddFormData
            ' The Global-qualified name is required because this activity class has the same
            ' simple name as the client class it calls; written unqualified, the name would
            ' resolve to this class, which defines no LoadData.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentUpdateBatchTemplateAddForm.LoadData(provider)
        End Function

        ''' <summary>
        ''' Fixed name under which this activity describes the form to the catalog.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Update Batch Template Add Form"
            End Get
        End Property

        ''' <summary>
        ''' Fixed description text shown alongside the name for the form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Add dataform template for Constituent Update Batch Template."
            End Get
        End Property

        ''' <summary>
        ''' The form is declared against the Constituent record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

        ''' <summary>
        ''' Returns an empty string, unlike CatalogSpecRecordType, which names a record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class

End Namespace
