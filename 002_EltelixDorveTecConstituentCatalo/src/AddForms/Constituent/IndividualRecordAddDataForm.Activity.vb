' Defines a workflow code activity that prepares the data object for an add form creating an
' individual constituent. It covers names, addresses, phones, email, spouse, organization and
' address-validation values. ExecuteDataFormLoad gets a form data object from the web service
' provider through the client form's static LoadData call. AssignValuesToFormData copies each
' workflow input argument onto the form data field of the same name, but only when that argument
' has an expression bound, so unbound fields keep whatever value the object already holds. The
' four CatalogSpec properties return fixed strings that describe the form type, whatever the
' workflow instance.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Namespace AddForms.Constituent

    ''' <summary>
    ''' The toolbox attribute gives the activity an embedded image resource name and a display
    ''' label, and the Designer attribute makes the workflow designer edit it with AddFormDesigner
    ''' instead of the default activity designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualRecordAddDataForm"), System.ComponentModel.Designer(GetType(AddFormDesigner))>
    Public NotInheritable Class IndividualRecordAddDataForm
        Inherits AddForm(Of WebApiClient.AddForms.Constituent.IndividualRecordAddDataFormData)

        ''' <summary>
        ''' Each property here is a workflow InArgument whose name matches a field on the form data
        ''' object. An argument left without an expression is skipped during assignment, so leaving
        ''' it unbound and binding it to Nothing behave differently: the first keeps the prior field
        ''' value, the second clears it.
        ''' </summary>
        Public Property LASTNAME As InArgument(Of String)
        Public Property FIRSTNAME As InArgument(Of String)
        Public Property MIDDLENAME As InArgument(Of String)
        ''' <summary>
        ''' The code ID arguments are Nullable(Of Guid), so a bound expression that yields Nothing
        ''' stores Nothing in the matching field rather than an empty Guid.
        ''' </summary>
        Public Property TITLECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property NICKNAME As InArgument(Of String)
        Public Property MAIDENNAME As InArgument(Of String)
        ''' <summary>
        ''' FuzzyDate values are passed straight through to the form data field with no conversion
        ''' or range check in this class.
        ''' </summary>
        Public Property BIRTHDATE As InArgument(Of FuzzyDate)
        ''' <summary>
        ''' Unlike most arguments this one is not Nullable, so once it is bound it always writes an
        ''' enumeration member. Leaving it unbound is the only way to keep the field's existing
        ''' value.
        ''' </summary>
        Public Property GENDERCODE As InArgument(Of WebApiClient.AddForms.Constituent.IndividualRecordAddDataFormData.GENDERCODEVALUES)
        Public Property MARITALSTATUSCODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' The ADDRESS_ arguments fill the primary address fields one for one. Country, state and
        ''' do-not-mail settings are copied separately, with no check here that they agree with each
        ''' other.
        ''' </summary>
        Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of Guid))
        Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
        Public Property ADDRESS_CITY As InArgument(Of String)
        Public Property ADDRESS_STATEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ADDRESS_POSTCODE As InArgument(Of String)
        Public Property ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
        Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' Two phone slots are exposed, each a type code paired with a number. Binding only one
        ''' half of a pair sets just that half, because each argument is tested on its own.
        ''' </summary>
        Public Property PHONE_PHONETYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property PHONE_NUMBER As InArgument(Of String)
        Public Property PHONE2_PHONETYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property PHONE2_NUMBER As InArgument(Of String)
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
        ''' <summary>
        ''' The SKIP_ADDING_ flags, like the one at the end of the list, are Nullable(Of Boolean). A
        ''' bound expression can therefore set True, False or Nothing on the form.
        ''' </summary>
        Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' The spouse can be given either as an existing record through SPOUSEID or as new name and
        ''' detail fields. This class copies both sets independently and leaves any choice between
        ''' them to the form data processing.
        ''' </summary>
        Public Property EXISTINGSPOUSE As InArgument(Of System.Nullable(Of Boolean))
        Public Property SPOUSEID As InArgument(Of System.Nullable(Of Guid))
        Public Property SPOUSE_LASTNAME As InArgument(Of String)
        Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
        Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
        Public Property SPOUSE_TITLECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property SPOUSE_SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property SPOUSE_NICKNAME As InArgument(Of String)
        Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
        Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
        ''' <summary>
        ''' The spouse gender argument uses its own enumeration type nested in the form data class.
        ''' A value of the primary gender enumeration cannot be bound here without conversion.
        ''' </summary>
        Public Property SPOUSE_GENDERCODE As InArgument(Of WebApiClient.AddForms.Constituent.IndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES)
        Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property SPOUSE_STARTDATE As InArgument(Of System.Nullable(Of DateTime))
        Public Property COPYPRIMARYINFORMATION As InArgument(Of System.Nullable(Of Boolean))
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' The two match-factor arguments are plain Decimal, not Nullable, so when bound they
        ''' always write a number. For example a bound expression yielding 0 stores 0 rather than
        ''' clearing the field.
        ''' </summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        ''' <summary>
        ''' The ORGANIZATION_ arguments describe an employer that is either picked through
        ''' ORGANIZATIONID or described by name, address and phone. Relationship codes and the start
        ''' and end dates then describe the link.
        ''' </summary>
        Public Property EXISTINGORGANIZATION As InArgument(Of System.Nullable(Of Boolean))
        Public Property ORGANIZATIONID As InArgument(Of System.Nullable(Of Guid))
        Public Property ORGANIZATION_NAME As InArgument(Of String)
        Public Property ORGANIZATION_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ORGANIZATION_COUNTRYID As InArgument(Of System.Nullable(Of Guid))
        Public Property ORGANIZATION_ADDRESSBLOCK As InArgument(Of String)
        Public Property ORGANIZATION_CITY As InArgument(Of String)
        Public Property ORGANIZATION_STATEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ORGANIZATION_POSTCODE As InArgument(Of String)
        Public Property ORGANIZATION_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
        Public Property ORGANIZATION_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ORGANIZATION_PHONETYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ORGANIZATION_NUMBER As InArgument(Of String)
        Public Property ORGANIZATION_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ORGANIZATION_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ORGANIZATION_STARTDATE As InArgument(Of System.Nullable(Of DateTime))
        Public Property ORGANIZATION_ENDDATE As InArgument(Of System.Nullable(Of DateTime))
        ''' <summary>
        ''' The contact flags, the position and the recognition code arguments further describe the
        ''' organization relationship, and each is copied only when bound.
        ''' </summary>
        Public Property ISCONTACT As InArgument(Of System.Nullable(Of Boolean))
        Public Property CONTACTTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ISPRIMARYCONTACT As InArgument(Of System.Nullable(Of Boolean))
        Public Property POSITION As InArgument(Of String)
        Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))
        Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' These address validation arguments carry results such as the omit flag, the last attempt
        ''' date, a message and certification data. They let a caller supply those values directly
        ''' on the form.
        ''' </summary>
        Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
        Public Property ADDRESS_DPC As InArgument(Of String)
        Public Property ADDRESS_CART As InArgument(Of String)
        Public Property ADDRESS_LOT As InArgument(Of String)
        Public Property ADDRESS_COUNTYCODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of DateTime))
        Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)
        ''' <summary>
        ''' The certification data is a Nullable(Of Integer), copied unchanged. No range is enforced
        ''' in this class.
        ''' </summary>
        Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
        ''' <summary>
        ''' The organization address has a matching set of validation arguments, handled the same
        ''' way as the primary address set above.
        ''' </summary>
        Public Property ORGANIZATION_OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
        Public Property ORGANIZATION_DPC As InArgument(Of String)
        Public Property ORGANIZATION_CART As InArgument(Of String)
        Public Property ORGANIZATION_LOT As InArgument(Of String)
        Public Property ORGANIZATION_COUNTYCODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ORGANIZATION_CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ORGANIZATION_LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of DateTime))
        Public Property ORGANIZATION_VALIDATIONMESSAGE As InArgument(Of String)
        Public Property ORGANIZATION_CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
        ''' <summary>
        ''' The household arguments and the later job, career, information source and second title
        ''' or suffix codes follow the same rule: a bound expression is evaluated and written, an
        ''' unbound one is left alone.
        ''' </summary>
        Public Property ISSPOUSERELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))
        Public Property HOUSEHOLDCOPYPRIMARYCONTACTINFO As InArgument(Of System.Nullable(Of Boolean))
        Public Property JOBCATEGORYCODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property CAREERLEVELCODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ORGANIZATION_INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property TITLE2CODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property SUFFIX2CODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property SPOUSE_TITLE2CODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property SPOUSE_SUFFIX2CODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property SKIP_ADDING_SITES As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' Runs once per call with the activity context and a form data object, and writes into
        ''' that object in place rather than returning a new one. Each argument property is
        ''' dereferenced without a Nothing check, so every property must hold an InArgument
        ''' instance, even an unbound one, before this runs.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As WebApiClient.AddForms.Constituent.IndividualRecordAddDataFormData)
            ' For example, if LASTNAME is bound to an expression yielding "Smith" and FIRSTNAME is
            ' unbound, fd.LASTNAME becomes "Smith" while fd.FIRSTNAME keeps whatever the object
            ' held before this call.
            If Not LASTNAME.Expression Is Nothing Then fd.LASTNAME = LASTNAME.Get(context)
            If Not FIRSTNAME.Expression Is Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
            If Not MIDDLENAME.Expression Is Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
            If Not TITLECODEID.Expression Is Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
            If Not SUFFIXCODEID.Expression Is Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
            If Not NICKNAME.Expression Is Nothing Then fd.NICKNAME = NICKNAME.Get(context)
            If Not MAIDENNAME.Expression Is Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
            ' Get evaluates the bound expression in the current activity context, so the value
            ' reflects workflow variables at the moment this activity executes.
            If Not BIRTHDATE.Expression Is Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
            ' Because the argument type is a non-nullable enumeration, this line never writes
            ' Nothing into the gender field.
            If Not GENDERCODE.Expression Is Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
            If Not MARITALSTATUSCODEID.Expression Is Nothing Then fd.MARITALSTATUSCODEID = MARITALSTATUSCODEID.Get(context)
            If Not ADDRESS_ADDRESSTYPECODEID.Expression Is Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
            If Not ADDRESS_COUNTRYID.Expression Is Nothing Then fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
            If Not ADDRESS_ADDRESSBLOCK.Expression Is Nothing Then fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
            If Not ADDRESS_CITY.Expression Is Nothing Then fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
            If Not ADDRESS_STATEID.Expression Is Nothing Then fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
            If Not ADDRESS_POSTCODE.Expression Is Nothing Then fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
            If Not ADDRESS_DONOTMAIL.Expression Is Nothing Then fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
            If Not ADDRESS_DONOTMAILREASONCODEID.Expression Is Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = ADDRESS_DONOTMAILREASONCODEID.Get(context)
            If Not PHONE_PHONETYPECODEID.Expression Is Nothing Then fd.PHONE_PHONETYPECODEID = PHONE_PHONETYPECODEID.Get(context)
            If Not PHONE_NUMBER.Expression Is Nothing Then fd.PHONE_NUMBER = PHONE_NUMBER.Get(context)
            If Not PHONE2_PHONETYPECODEID.Expression Is Nothing Then fd.PHONE2_PHONETYPECODEID = PHONE2_PHONETYPECODEID.Get(context)
            If Not PHONE2_NUMBER.Expression Is Nothing Then fd.PHONE2_NUMBER = PHONE2_NUMBER.Get(context)
            If Not EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            If Not EMAILADDRESS_EMAILADDRESS.Expression Is Nothing Then fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
            If Not SKIP_ADDING_SECURITYGROUPS.Expression Is Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
            ' The spouse fields are assigned in the same pattern. No statement reads another, so
            ' the order of these lines does not change the result.
            If Not EXISTINGSPOUSE.Expression Is Nothing Then fd.EXISTINGSPOUSE = EXISTINGSPOUSE.Get(context)
            If Not SPOUSEID.Expression Is Nothing Then fd.SPOUSEID = SPOUSEID.Get(context)
            If Not SPOUSE_LASTNAME.Expression Is Nothing Then fd.SPOUSE_LASTNAME = SPOUSE_LASTNAME.Get(context)
            If Not SPOUSE_FIRSTNAME.Expression Is Nothing Then fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
            If Not SPOUSE_MIDDLENAME.Expression Is Nothing Then fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
            If Not SPOUSE_TITLECODEID.Expression Is Nothing Then fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
            If Not SPOUSE_SUFFIXCODEID.Expression Is Nothing Then fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
            If Not SPOUSE_NICKNAME.Expression Is Nothing Then fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
            If Not SPOUSE_MAIDENNAME.Expression Is Nothing Then fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
            If Not SPOUSE_BIRTHDATE.Expression Is Nothing Then fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
            If Not SPOUSE_GENDERCODE.Expression Is Nothing Then fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
            If Not SPOUSE_RELATIONSHIPTYPECODEID.Expression Is Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
            If Not SPOUSE_RECIPROCALTYPECODEID.Expression Is Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
            If Not SPOUSE_STARTDATE.Expression Is Nothing Then fd.SPOUSE_STARTDATE = SPOUSE_STARTDATE.Get(context)
            ' The copy-information flag is written like any other field. Whatever effect it has on
            ' addresses or phones is not applied in this class.
            If Not COPYPRIMARYINFORMATION.Expression Is Nothing Then fd.COPYPRIMARYINFORMATION = COPYPRIMARYINFORMATION.Get(context)
            If Not PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            ' Both match factors are assigned as Decimal values when bound. An unbound factor
            ' leaves the form's existing value in place.
            If Not PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            If Not RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If Not RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            If Not EXISTINGORGANIZATION.Expression Is Nothing Then fd.EXISTINGORGANIZATION = EXISTINGORGANIZATION.Get(context)
            ' The organization ID and the new-organization fields can both be written in the same
            ' call if both are bound. This class does not pick one over the other.
            If Not ORGANIZATIONID.Expression Is Nothing Then fd.ORGANIZATIONID = ORGANIZATIONID.Get(context)
            If Not ORGANIZATION_NAME.Expression Is Nothing Then fd.ORGANIZATION_NAME = ORGANIZATION_NAME.Get(context)
            If Not ORGANIZATION_ADDRESSTYPECODEID.Expression Is Nothing Then fd.ORGANIZATION_ADDRESSTYPECODEID = ORGANIZATION_ADDRESSTYPECODEID.Get(context)
            If Not ORGANIZATION_COUNTRYID.Expression Is Nothing Then fd.ORGANIZATION_COUNTRYID = ORGANIZATION_COUNTRYID.Get(context)
            If Not ORGANIZATION_ADDRESSBLOCK.Expression Is Nothing Then fd.ORGANIZATION_ADDRESSBLOCK = ORGANIZATION_ADDRESSBLOCK.Get(context)
            If Not ORGANIZATION_CITY.Expression Is Nothing Then fd.ORGANIZATION_CITY = ORGANIZATION_CITY.Get(context)
            If Not ORGANIZATION_STATEID.Expression Is Nothing Then fd.ORGANIZATION_STATEID = ORGANIZATION_STATEID.Get(context)
            If Not ORGANIZATION_POSTCODE.Expression Is Nothing Then fd.ORGANIZATION_POSTCODE = ORGANIZATION_POSTCODE.Get(context)
            If Not ORGANIZATION_DONOTMAIL.Expression Is Nothing Then fd.ORGANIZATION_DONOTMAIL = ORGANIZATION_DONOTMAIL.Get(context)
            If Not ORGANIZATION_DONOTMAILREASONCODEID.Expression Is Nothing Then fd.ORGANIZATION_DONOTMAILREASONCODEID = ORGANIZATION_DONOTMAILREASONCODEID.Get(context)
            If Not ORGANIZATION_PHONETYPECODEID.Expression Is Nothing Then fd.ORGANIZATION_PHONETYPECODEID = ORGANIZATION_PHONETYPECODEID.Get(context)
            If Not ORGANIZATION_NUMBER.Expression Is Nothing Then fd.ORGANIZATION_NUMBER = ORGANIZATION_NUMBER.Get(context)
            If Not ORGANIZATION_RELATIONSHIPTYPECODEID.Expression Is Nothing Then fd.ORGANIZATION_RELATIONSHIPTYPECODEID = ORGANIZATION_RELATIONSHIPTYPECODEID.Get(context)
            If Not ORGANIZATION_RECIPROCALTYPECODEID.Expression Is Nothing Then fd.ORGANIZATION_RECIPROCALTYPECODEID = ORGANIZATION_RECIPROCALTYPECODEID.Get(context)
            If Not ORGANIZATION_STARTDATE.Expression Is Nothing Then fd.ORGANIZATION_STARTDATE = ORGANIZATION_STARTDATE.Get(context)
            If Not ORGANIZATION_ENDDATE.Expression Is Nothing Then fd.ORGANIZATION_ENDDATE = ORGANIZATION_ENDDATE.Get(context)
            If Not ISCONTACT.Expression Is Nothing Then fd.ISCONTACT = ISCONTACT.Get(context)
            If Not CONTACTTYPECODEID.Expression Is Nothing Then fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
            If Not ISPRIMARYCONTACT.Expression Is Nothing Then fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
            If Not POSITION.Expression Is Nothing Then fd.POSITION = POSITION.Get(context)
            If Not ISMATCHINGGIFTRELATIONSHIP.Expression Is Nothing Then fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
            If Not RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            If Not PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
            ' The validation fields are assigned as given, with no checking or recalculation here.
            If Not ADDRESS_OMITFROMVALIDATION.Expression Is Nothing Then fd.ADDRESS_OMITFROMVALIDATION = ADDRESS_OMITFROMVALIDATION.Get(context)
            If Not ADDRESS_DPC.Expression Is Nothing Then fd.ADDRESS_DPC = ADDRESS_DPC.Get(context)
            If Not ADDRESS_CART.Expression Is Nothing Then fd.ADDRESS_CART = ADDRESS_CART.Get(context)
            If Not ADDRESS_LOT.Expression Is Nothing Then fd.ADDRESS_LOT = ADDRESS_LOT.Get(context)
            If Not ADDRESS_COUNTYCODEID.Expression Is Nothing Then fd.ADDRESS_COUNTYCODEID = ADDRESS_COUNTYCODEID.Get(context)
            If Not ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression Is Nothing Then fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
            If Not ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression Is Nothing Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
            If Not ADDRESS_VALIDATIONMESSAGE.Expression Is Nothing Then fd.ADDRESS_VALIDATIONMESSAGE = ADDRESS_VALIDATIONMESSAGE.Get(context)
            If Not ADDRESS_CERTIFICATIONDATA.Expression Is Nothing Then fd.ADDRESS_CERTIFICATIONDATA = ADDRESS_CERTIFICATIONDATA.Get(context)
            If Not ORGANIZATION_OMITFROMVALIDATION.Expression Is Nothing Then fd.ORGANIZATION_OMITFROMVALIDATION = ORGANIZATION_OMITFROMVALIDATION.Get(context)
            If Not ORGANIZATION_DPC.Expression Is Nothing Then fd.ORGANIZATION_DPC = ORGANIZATION_DPC.Get(context)
            If Not ORGANIZATION_CART.Expression Is Nothing Then fd.ORGANIZATION_CART = ORGANIZATION_CART.Get(context)
            If Not ORGANIZATION_LOT.Expression Is Nothing Then fd.ORGANIZATION_LOT = ORGANIZATION_LOT.Get(context)
            If Not ORGANIZATION_COUNTYCODEID.Expression Is Nothing Then fd.ORGANIZATION_COUNTYCODEID = ORGANIZATION_COUNTYCODEID.Get(context)
            If Not ORGANIZATION_CONGRESSIONALDISTRICTCODEID.Expression Is Nothing Then fd.ORGANIZATION_CONGRESSIONALDISTRICTCODEID = ORGANIZATION_CONGRESSIONALDISTRICTCODEID.Get(context)
            If Not ORGANIZATION_LASTVALIDATIONATTEMPTDATE.Expression Is Nothing Then fd.ORGANIZATION_LASTVALIDATIONATTEMPTDATE = ORGANIZATION_LASTVALIDATIONATTEMPTDATE.Get(context)
            If Not ORGANIZATION_VALIDATIONMESSAGE.Expression Is Nothing Then fd.ORGANIZATION_VALIDATIONMESSAGE = ORGANIZATION_VALIDATIONMESSAGE.Get(context)
            If Not ORGANIZATION_CERTIFICATIONDATA.Expression Is Nothing Then fd.ORGANIZATION_CERTIFICATIONDATA = ORGANIZATION_CERTIFICATIONDATA.Get(context)
            ' The spouse relationship and household copy flags are plain Nullable(Of Boolean)
            ' assignments.
            If Not ISSPOUSERELATIONSHIP.Expression Is Nothing Then fd.ISSPOUSERELATIONSHIP = ISSPOUSERELATIONSHIP.Get(context)
            If Not HOUSEHOLDCOPYPRIMARYCONTACTINFO.Expression Is Nothing Then fd.HOUSEHOLDCOPYPRIMARYCONTACTINFO = HOUSEHOLDCOPYPRIMARYCONTACTINFO.Get(context)
            If Not JOBCATEGORYCODEID.Expression Is Nothing Then fd.JOBCATEGORYCODEID = JOBCATEGORYCODEID.Get(context)
            If Not CAREERLEVELCODEID.Expression Is Nothing Then fd.CAREERLEVELCODEID = CAREERLEVELCODEID.Get(context)
            If Not ADDRESS_INFOSOURCECODEID.Expression Is Nothing Then fd.ADDRESS_INFOSOURCECODEID = ADDRESS_INFOSOURCECODEID.Get(context)
            If Not ORGANIZATION_INFOSOURCECODEID.Expression Is Nothing Then fd.ORGANIZATION_INFOSOURCECODEID = ORGANIZATION_INFOSOURCECODEID.Get(context)
            If Not TITLE2CODEID.Expression Is Nothing Then fd.TITLE2CODEID = TITLE2CODEID.Get(context)
            If Not SUFFIX2CODEID.Expression Is Nothing Then fd.SUFFIX2CODEID = SUFFIX2CODEID.Get(context)
            If Not SPOUSE_TITLE2CODEID.Expression Is Nothing Then fd.SPOUSE_TITLE2CODEID = SPOUSE_TITLE2CODEID.Get(context)
            If Not SPOUSE_SUFFIX2CODEID.Expression Is Nothing Then fd.SPOUSE_SUFFIX2CODEID = SPOUSE_SUFFIX2CODEID.Get(context)
            ' This is the last field copied. Any argument added to the class needs a matching line
            ' in this method, or its bound value is never sent to the form.
            If Not SKIP_ADDING_SITES.Expression Is Nothing Then fd.SKIP_ADDING_SITES = SKIP_ADDING_SITES.Get(context)
        End Sub

        ''' <summary>
        ''' Gets the form data object by calling the client form's static LoadData with the provider
        ''' and returns that object unchanged.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.Constituent.IndividualRecordAddDataFormData
            Return WebApiClient.AddForms.Constituent.IndividualRecordAddDataForm.LoadData(provider)
        End Function

        ''' <summary>
        ''' Returns a constant name for this form. Like the description and record type below, it is
        ''' the same for every instance and ignores all argument values.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Individual Record Add Data Form"
            End Get
        End Property

        ''' <summary>
        ''' Returns a constant descriptive sentence for the form, fixed in this class.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add individuals, including biographical and contact information."
            End Get
        End Property

        ''' <summary>
        ''' Returns the fixed record type this add form creates, as a constant string.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

        ''' <summary>
        ''' Returns a zero-length string constant. Nothing in this class changes it.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class

End Namespace
