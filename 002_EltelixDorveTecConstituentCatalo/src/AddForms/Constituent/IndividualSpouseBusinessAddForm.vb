' Defines a workflow activity that gathers values for an add form covering a person, an optional
' spouse and an optional business, and writes them onto an IndividualSpouseBusinessAddFormData
' object. Each public property is an InArgument that a workflow author may bind to an expression.
' AssignValuesToFormData evaluates only the bound arguments against the running
' CodeActivityContext and stores each result on the form data, leaving unbound fields as they
' were. ExecuteDataFormLoad gets the starting form data by calling LoadData on the client class of
' the same name, and the CatalogSpec properties return fixed strings. Option Strict On means each
' argument's type must assign to its matching form-data property with no implicit narrowing, so
' changing a type on one side means changing it on the other.
Option Explicit On
Option Strict On

Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Constituent
   ''' <summary>
   ''' A sealed workflow activity built on the generic AddForm base, closed over
   ''' IndividualSpouseBusinessAddFormData so the base works with that form-data type. The Designer
   ''' attribute points the workflow designer at AddFormDesigner. ActivityToolboxInfo names an
   ''' embedded toolbox image resource and a display label. The label is a literal string, so
   ''' renaming the class does not rename it, and the two must be edited together to stay aligned.
   ''' </summary>
   <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"),
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualSpouseBusinessAddForm"),
     Designer(GetType(AddFormDesigner))>
   Public NotInheritable Class IndividualSpouseBusinessAddForm
      Inherits AddForm(Of IndividualSpouseBusinessAddFormData)


        ''' <summary>
        ''' Each argument below pairs by name with a form-data property of the same name, and
        ''' AssignValuesToFormData copies them one-to-one. Adding an argument has no effect until a
        ''' matching If block is added there. String arguments such as this one have no nullable
        ''' wrapper because String already accepts Nothing.
        ''' </summary>
        Public Property LASTNAME As InArgument(Of String)
        Public Property FIRSTNAME As InArgument(Of String)
        Public Property MIDDLENAME As InArgument(Of String)
        ''' <summary>
        ''' Code-table style fields use Nullable(Of Guid). A bound expression can therefore supply
        ''' Nothing to clear the value, which differs from leaving the argument unbound.
        ''' </summary>
        Public Property TITLECODEID As InArgument(Of Nullable(Of Guid))
        Public Property SUFFIXCODEID As InArgument(Of Nullable(Of Guid))
        Public Property NICKNAME As InArgument(Of String)
        Public Property MAIDENNAME As InArgument(Of String)
        ''' <summary>
        ''' Uses the form data's own FuzzyDate type rather than System.DateTime, so an expression
        ''' bound here must yield a FuzzyDate value.
        ''' </summary>
        Public Property BIRTHDATE As InArgument(Of FuzzyDate)
        ''' <summary>
        ''' Typed with the enum nested in the form-data class, so the argument and the property
        ''' share one type and assign directly. It is not nullable, so leaving it unbound skips the
        ''' copy rather than writing the enum's default value.
        ''' </summary>
        Public Property GENDERCODE As InArgument(Of IndividualSpouseBusinessAddFormData.GENDERCODEVALUES)
        Public Property MARITALSTATUSCODEID As InArgument(Of Nullable(Of Guid))
        ''' <summary>
        ''' The ADDRESS_ group feeds the person's address fields. Each field is copied on its own,
        ''' and nothing in this class checks, for instance, that a state ID belongs to the given
        ''' country ID.
        ''' </summary>
        Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))
        Public Property ADDRESS_COUNTRYID As InArgument(Of Nullable(Of Guid))
        Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
        Public Property ADDRESS_CITY As InArgument(Of String)
        Public Property ADDRESS_STATEID As InArgument(Of Nullable(Of Guid))
        Public Property ADDRESS_POSTCODE As InArgument(Of String)
        ''' <summary>
        ''' Tri-state flag. When bound, it writes True, False or Nothing as evaluated; when unbound,
        ''' it writes nothing at all.
        ''' </summary>
        Public Property ADDRESS_DONOTMAIL As InArgument(Of Nullable(Of Boolean))
        Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Nullable(Of Guid))
        ''' <summary>
        ''' Phone and email arguments follow the same rule. A number with no type ID, or a type ID
        ''' with no number, passes through this class unchanged.
        ''' </summary>
        Public Property PHONE_PHONETYPECODEID As InArgument(Of Nullable(Of Guid))
        Public Property PHONE_NUMBER As InArgument(Of String)
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))
        Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
        ''' <summary>
        ''' SKIP_ADDING_SECURITYGROUPS and, further down, SKIP_ADDING_SITES are nullable flags
        ''' passed straight to the form data. This class applies no logic of its own around them.
        ''' </summary>
        Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Nullable(Of Boolean))
        ''' <summary>
        ''' EXISTINGSPOUSE and SPOUSEID sit beside the SPOUSE_ name fields. This class copies all of
        ''' them without regard to each other, so any rule about which set takes effect belongs to
        ''' code that consumes the form data.
        ''' </summary>
        Public Property EXISTINGSPOUSE As InArgument(Of Nullable(Of Boolean))
        Public Property SPOUSEID As InArgument(Of Nullable(Of Guid))
        Public Property SPOUSE_LASTNAME As InArgument(Of String)
        Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
        Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
        Public Property SPOUSE_TITLECODEID As InArgument(Of Nullable(Of Guid))
        Public Property SPOUSE_SUFFIXCODEID As InArgument(Of Nullable(Of Guid))
        Public Property SPOUSE_NICKNAME As InArgument(Of String)
        Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
        Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
        ''' <summary>
        ''' Has its own nested enum type, separate from GENDERCODEVALUES. Under Option Strict,
        ''' values of one enum cannot be assigned to the other without an explicit conversion.
        ''' </summary>
        Public Property SPOUSE_GENDERCODE As InArgument(Of IndividualSpouseBusinessAddFormData.SPOUSE_GENDERCODEVALUES)
        Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))
        Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))
        ''' <summary>
        ''' Relationship dates are Nullable(Of DateTime), unlike the FuzzyDate birth dates above.
        ''' </summary>
        Public Property SPOUSE_STARTDATE As InArgument(Of Nullable(Of System.DateTime))
        Public Property COPYPRIMARYINFORMATION As InArgument(Of Nullable(Of Boolean))
        ''' <summary>
        ''' Each soft-credit pair is a nullable flag plus a non-nullable Decimal factor. The flag
        ''' and factor are copied separately, so a bound factor still reaches fd even when its flag
        ''' is left unbound.
        ''' </summary>
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
        ''' <summary>
        ''' Match factors are plain Decimal, not nullable. Getting an unbound Decimal argument would
        ''' yield 0D, so the Expression check matters here. With no binding, the form data keeps its
        ''' own value instead of being overwritten with 0. A bound expression returning 0.5 writes
        ''' 0.5.
        ''' </summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        ''' <summary>
        ''' ORGANIZATION_ arguments mirror the person's address and phone groups. The phone number
        ''' here is ORGANIZATION_NUMBER, with no PHONE_ segment, matching the form-data property
        ''' name.
        ''' </summary>
        Public Property EXISTINGORGANIZATION As InArgument(Of Nullable(Of Boolean))
        Public Property ORGANIZATIONID As InArgument(Of Nullable(Of Guid))
        Public Property ORGANIZATION_NAME As InArgument(Of String)
        Public Property ORGANIZATION_ADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))
        Public Property ORGANIZATION_COUNTRYID As InArgument(Of Nullable(Of Guid))
        Public Property ORGANIZATION_ADDRESSBLOCK As InArgument(Of String)
        Public Property ORGANIZATION_CITY As InArgument(Of String)
        Public Property ORGANIZATION_STATEID As InArgument(Of Nullable(Of Guid))
        Public Property ORGANIZATION_POSTCODE As InArgument(Of String)
        Public Property ORGANIZATION_DONOTMAIL As InArgument(Of Nullable(Of Boolean))
        Public Property ORGANIZATION_DONOTMAILREASONCODEID As InArgument(Of Nullable(Of Guid))
        Public Property ORGANIZATION_PHONETYPECODEID As InArgument(Of Nullable(Of Guid))
        Public Property ORGANIZATION_NUMBER As InArgument(Of String)
        Public Property ORGANIZATION_RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))
        Public Property ORGANIZATION_RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))
        Public Property ORGANIZATION_STARTDATE As InArgument(Of Nullable(Of System.DateTime))
        Public Property ORGANIZATION_ENDDATE As InArgument(Of Nullable(Of System.DateTime))
        ''' <summary>
        ''' Contact and position fields carry no ORGANIZATION_ prefix but are copied in the same
        ''' way.
        ''' </summary>
        Public Property ISCONTACT As InArgument(Of Nullable(Of Boolean))
        Public Property CONTACTTYPECODEID As InArgument(Of Nullable(Of Guid))
        Public Property ISPRIMARYCONTACT As InArgument(Of Nullable(Of Boolean))
        Public Property POSITION As InArgument(Of String)
        ''' <summary>
        ''' Matching-gift and recognition type arguments are copied like every other field. Their
        ''' copying does not depend on the value of ISMATCHINGGIFTRELATIONSHIP.
        ''' </summary>
        Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Nullable(Of Boolean))
        Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))
        Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))
        ''' <summary>
        ''' Validation detail for the person's address. ADDRESS_CERTIFICATIONDATA and its
        ''' ORGANIZATION_ twin are the only Nullable(Of Integer) arguments in the class.
        ''' </summary>
        Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of Nullable(Of Boolean))
        Public Property ADDRESS_DPC As InArgument(Of String)
        Public Property ADDRESS_CART As InArgument(Of String)
        Public Property ADDRESS_LOT As InArgument(Of String)
        Public Property ADDRESS_COUNTYCODEID As InArgument(Of Nullable(Of Guid))
        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of Nullable(Of Guid))
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of Nullable(Of System.DateTime))
        Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)
        Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of Nullable(Of Integer))
        ''' <summary>
        ''' The same validation set as the ADDRESS_ group above, applied to the organization's
        ''' address. Keep the two groups in step when either changes.
        ''' </summary>
        Public Property ORGANIZATION_OMITFROMVALIDATION As InArgument(Of Nullable(Of Boolean))
        Public Property ORGANIZATION_DPC As InArgument(Of String)
        Public Property ORGANIZATION_CART As InArgument(Of String)
        Public Property ORGANIZATION_LOT As InArgument(Of String)
        Public Property ORGANIZATION_COUNTYCODEID As InArgument(Of Nullable(Of Guid))
        Public Property ORGANIZATION_CONGRESSIONALDISTRICTCODEID As InArgument(Of Nullable(Of Guid))
        Public Property ORGANIZATION_LASTVALIDATIONATTEMPTDATE As InArgument(Of Nullable(Of System.DateTime))
        Public Property ORGANIZATION_VALIDATIONMESSAGE As InArgument(Of String)
        Public Property ORGANIZATION_CERTIFICATIONDATA As InArgument(Of Nullable(Of Integer))
        ''' <summary>
        ''' Flags copied as given. Nothing in this class reads them to decide what else to copy.
        ''' </summary>
        Public Property ISSPOUSERELATIONSHIP As InArgument(Of Nullable(Of Boolean))
        Public Property HOUSEHOLDCOPYPRIMARYCONTACTINFO As InArgument(Of Nullable(Of Boolean))
        Public Property JOBCATEGORYCODEID As InArgument(Of Nullable(Of Guid))
        Public Property CAREERLEVELCODEID As InArgument(Of Nullable(Of Guid))
        Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of Nullable(Of Guid))
        Public Property ORGANIZATION_INFOSOURCECODEID As InArgument(Of Nullable(Of Guid))
        ''' <summary>
        ''' Second title and suffix code fields for the person and the spouse, copied exactly like
        ''' TITLECODEID and SUFFIXCODEID.
        ''' </summary>
        Public Property TITLE2CODEID As InArgument(Of Nullable(Of Guid))
        Public Property SUFFIX2CODEID As InArgument(Of Nullable(Of Guid))
        Public Property SPOUSE_TITLE2CODEID As InArgument(Of Nullable(Of Guid))
        Public Property SPOUSE_SUFFIX2CODEID As InArgument(Of Nullable(Of Guid))
        Public Property SKIP_ADDING_SITES As InArgument(Of Nullable(Of Boolean))
        ''' <summary>
        ''' Organization soft-credit group. It has the same types and the same unbound-Decimal
        ''' behaviour as the earlier soft-credit arguments.
        ''' </summary>
        Public Property ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
        Public Property ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        Public Property ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
        Public Property ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        Public Property ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))
        Public Property ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))


        ''' <summary>
        ''' Writes the bound arguments onto fd, which the caller supplies; the method returns
        ''' nothing and only changes fd. Every argument goes through the same two steps: check
        ''' whether an expression is bound, and if so evaluate it with Get(context) and store the
        ''' result. No block reads another's result, so reordering the blocks does not change the
        ''' outcome. Each argument property is read with no Nothing check, so each must hold an
        ''' InArgument object, even an empty one, before this runs.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualSpouseBusinessAddFormData)
            ' Testing Expression rather than the evaluated value separates unbound from
            ' bound-to-Nothing. If LASTNAME is bound to an expression returning Nothing,
            ' fd.LASTNAME is set to Nothing. If LASTNAME is unbound, fd.LASTNAME keeps whatever it
            ' already held.
            If Me.LASTNAME.Expression IsNot Nothing Then
                ' Get evaluates the bound expression against the running context passed in. It is
                ' therefore called here during execution rather than earlier.
                fd.LASTNAME = Me.LASTNAME.Get(context)
            End If
            If Me.FIRSTNAME.Expression IsNot Nothing Then
                fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            End If
            If Me.MIDDLENAME.Expression IsNot Nothing Then
                fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
            End If
            If Me.TITLECODEID.Expression IsNot Nothing Then
                fd.TITLECODEID = Me.TITLECODEID.Get(context)
            End If
            If Me.SUFFIXCODEID.Expression IsNot Nothing Then
                fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
            End If
            If Me.NICKNAME.Expression IsNot Nothing Then
                fd.NICKNAME = Me.NICKNAME.Get(context)
            End If
            If Me.MAIDENNAME.Expression IsNot Nothing Then
                fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
            End If
            If Me.BIRTHDATE.Expression IsNot Nothing Then
                fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
            End If
            ' Enum copy: the argument and the property share the nested GENDERCODEVALUES type, so
            ' no conversion is involved.
            If Me.GENDERCODE.Expression IsNot Nothing Then
                fd.GENDERCODE = Me.GENDERCODE.Get(context)
            End If
            If Me.MARITALSTATUSCODEID.Expression IsNot Nothing Then
                fd.MARITALSTATUSCODEID = Me.MARITALSTATUSCODEID.Get(context)
            End If
            ' Start of the address copies. Each field is copied in isolation, so a partial
            ' address, such as a bound city with no bound country, reaches fd as partial.
            If Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
                fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
            End If
            If Me.ADDRESS_COUNTRYID.Expression IsNot Nothing Then
                fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
            End If
            If Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
                fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
            End If
            If Me.ADDRESS_CITY.Expression IsNot Nothing Then
                fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
            End If
            If Me.ADDRESS_STATEID.Expression IsNot Nothing Then
                fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
            End If
            If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then
                fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
            End If
            If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
                fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
            End If
            If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
                fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
            End If
            If Me.PHONE_PHONETYPECODEID.Expression IsNot Nothing Then
                fd.PHONE_PHONETYPECODEID = Me.PHONE_PHONETYPECODEID.Get(context)
            End If
            If Me.PHONE_NUMBER.Expression IsNot Nothing Then
                fd.PHONE_NUMBER = Me.PHONE_NUMBER.Get(context)
            End If
            If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
                fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            End If
            If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
                fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
            End If
            If Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then
                fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
            End If
            ' Copied with no regard for SPOUSEID or the SPOUSE_ name fields. If this is True but
            ' SPOUSEID is unbound, fd.SPOUSEID keeps whatever value it held.
            If Me.EXISTINGSPOUSE.Expression IsNot Nothing Then
                fd.EXISTINGSPOUSE = Me.EXISTINGSPOUSE.Get(context)
            End If
            If Me.SPOUSEID.Expression IsNot Nothing Then
                fd.SPOUSEID = Me.SPOUSEID.Get(context)
            End If
            ' Spouse name fields map one-to-one with their SPOUSE_ prefix, just like the person's
            ' name fields above.
            If Me.SPOUSE_LASTNAME.Expression IsNot Nothing Then
                fd.SPOUSE_LASTNAME = Me.SPOUSE_LASTNAME.Get(context)
            End If
            If Me.SPOUSE_FIRSTNAME.Expression IsNot Nothing Then
                fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
            End If
            If Me.SPOUSE_MIDDLENAME.Expression IsNot Nothing Then
                fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
            End If
            If Me.SPOUSE_TITLECODEID.Expression IsNot Nothing Then
                fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
            End If
            If Me.SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then
                fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
            End If
            If Me.SPOUSE_NICKNAME.Expression IsNot Nothing Then
                fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
            End If
            If Me.SPOUSE_MAIDENNAME.Expression IsNot Nothing Then
                fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
            End If
            If Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing Then
                fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
            End If
            If Me.SPOUSE_GENDERCODE.Expression IsNot Nothing Then
                fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
            End If
            If Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
                fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
            End If
            If Me.SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
                fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
            End If
            If Me.SPOUSE_STARTDATE.Expression IsNot Nothing Then
                fd.SPOUSE_STARTDATE = Me.SPOUSE_STARTDATE.Get(context)
            End If
            If Me.COPYPRIMARYINFORMATION.Expression IsNot Nothing Then
                fd.COPYPRIMARYINFORMATION = Me.COPYPRIMARYINFORMATION.Get(context)
            End If
            If Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
                fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            ' Guards a non-nullable Decimal. Without this check, an unbound argument would write
            ' 0D over fd's value.
            If Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
                fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            End If
            If Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
                fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            If Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
                fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            End If
            ' Start of the organization copies. As with the spouse block, EXISTINGORGANIZATION and
            ' ORGANIZATIONID are copied independently of the ORGANIZATION_ name and address
            ' fields.
            If Me.EXISTINGORGANIZATION.Expression IsNot Nothing Then
                fd.EXISTINGORGANIZATION = Me.EXISTINGORGANIZATION.Get(context)
            End If
            If Me.ORGANIZATIONID.Expression IsNot Nothing Then
                fd.ORGANIZATIONID = Me.ORGANIZATIONID.Get(context)
            End If
            If Me.ORGANIZATION_NAME.Expression IsNot Nothing Then
                fd.ORGANIZATION_NAME = Me.ORGANIZATION_NAME.Get(context)
            End If
            If Me.ORGANIZATION_ADDRESSTYPECODEID.Expression IsNot Nothing Then
                fd.ORGANIZATION_ADDRESSTYPECODEID = Me.ORGANIZATION_ADDRESSTYPECODEID.Get(context)
            End If
            If Me.ORGANIZATION_COUNTRYID.Expression IsNot Nothing Then
                fd.ORGANIZATION_COUNTRYID = Me.ORGANIZATION_COUNTRYID.Get(context)
            End If
            If Me.ORGANIZATION_ADDRESSBLOCK.Expression IsNot Nothing Then
                fd.ORGANIZATION_ADDRESSBLOCK = Me.ORGANIZATION_ADDRESSBLOCK.Get(context)
            End If
            If Me.ORGANIZATION_CITY.Expression IsNot Nothing Then
                fd.ORGANIZATION_CITY = Me.ORGANIZATION_CITY.Get(context)
            End If
            If Me.ORGANIZATION_STATEID.Expression IsNot Nothing Then
                fd.ORGANIZATION_STATEID = Me.ORGANIZATION_STATEID.Get(context)
            End If
            If Me.ORGANIZATION_POSTCODE.Expression IsNot Nothing Then
                fd.ORGANIZATION_POSTCODE = Me.ORGANIZATION_POSTCODE.Get(context)
            End If
            If Me.ORGANIZATION_DONOTMAIL.Expression IsNot Nothing Then
                fd.ORGANIZATION_DONOTMAIL = Me.ORGANIZATION_DONOTMAIL.Get(context)
            End If
            If Me.ORGANIZATION_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
                fd.ORGANIZATION_DONOTMAILREASONCODEID = Me.ORGANIZATION_DONOTMAILREASONCODEID.Get(context)
            End If
            If Me.ORGANIZATION_PHONETYPECODEID.Expression IsNot Nothing Then
                fd.ORGANIZATION_PHONETYPECODEID = Me.ORGANIZATION_PHONETYPECODEID.Get(context)
            End If
            If Me.ORGANIZATION_NUMBER.Expression IsNot Nothing Then
                fd.ORGANIZATION_NUMBER = Me.ORGANIZATION_NUMBER.Get(context)
            End If
            If Me.ORGANIZATION_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
                fd.ORGANIZATION_RELATIONSHIPTYPECODEID = Me.ORGANIZATION_RELATIONSHIPTYPECODEID.Get(context)
            End If
            If Me.ORGANIZATION_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
                fd.ORGANIZATION_RECIPROCALTYPECODEID = Me.ORGANIZATION_RECIPROCALTYPECODEID.Get(context)
            End If
            If Me.ORGANIZATION_STARTDATE.Expression IsNot Nothing Then
                fd.ORGANIZATION_STARTDATE = Me.ORGANIZATION_STARTDATE.Get(context)
            End If
            If Me.ORGANIZATION_ENDDATE.Expression IsNot Nothing Then
                fd.ORGANIZATION_ENDDATE = Me.ORGANIZATION_ENDDATE.Get(context)
            End If
            ' Contact flags are copied even when no organization arguments are bound. This class
            ' enforces no link between them.
            If Me.ISCONTACT.Expression IsNot Nothing Then
                fd.ISCONTACT = Me.ISCONTACT.Get(context)
            End If
            If Me.CONTACTTYPECODEID.Expression IsNot Nothing Then
                fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
            End If
            If Me.ISPRIMARYCONTACT.Expression IsNot Nothing Then
                fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
            End If
            If Me.POSITION.Expression IsNot Nothing Then
                fd.POSITION = Me.POSITION.Get(context)
            End If
            If Me.ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then
                fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
            End If
            If Me.RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
                fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            End If
            If Me.PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
                fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
            End If
            ' Address validation fields are copied as given. This method validates nothing; it
            ' only transfers whatever the workflow bound.
            If Me.ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then
                fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
            End If
            If Me.ADDRESS_DPC.Expression IsNot Nothing Then
                fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
            End If
            If Me.ADDRESS_CART.Expression IsNot Nothing Then
                fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
            End If
            If Me.ADDRESS_LOT.Expression IsNot Nothing Then
                fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
            End If
            If Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then
                fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
            End If
            If Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
                fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
            End If
            If Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
                fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
            End If
            If Me.ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then
                fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
            End If
            ' Nullable(Of Integer) copy. An expression returning Nothing clears the field, while
            ' one returning 0 sets it to 0.
            If Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then
                fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
            End If
            If Me.ORGANIZATION_OMITFROMVALIDATION.Expression IsNot Nothing Then
                fd.ORGANIZATION_OMITFROMVALIDATION = Me.ORGANIZATION_OMITFROMVALIDATION.Get(context)
            End If
            If Me.ORGANIZATION_DPC.Expression IsNot Nothing Then
                fd.ORGANIZATION_DPC = Me.ORGANIZATION_DPC.Get(context)
            End If
            If Me.ORGANIZATION_CART.Expression IsNot Nothing Then
                fd.ORGANIZATION_CART = Me.ORGANIZATION_CART.Get(context)
            End If
            If Me.ORGANIZATION_LOT.Expression IsNot Nothing Then
                fd.ORGANIZATION_LOT = Me.ORGANIZATION_LOT.Get(context)
            End If
            If Me.ORGANIZATION_COUNTYCODEID.Expression IsNot Nothing Then
                fd.ORGANIZATION_COUNTYCODEID = Me.ORGANIZATION_COUNTYCODEID.Get(context)
            End If
            If Me.ORGANIZATION_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
                fd.ORGANIZATION_CONGRESSIONALDISTRICTCODEID = Me.ORGANIZATION_CONGRESSIONALDISTRICTCODEID.Get(context)
            End If
            If Me.ORGANIZATION_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
                fd.ORGANIZATION_LASTVALIDATIONATTEMPTDATE = Me.ORGANIZATION_LASTVALIDATIONATTEMPTDATE.Get(context)
            End If
            If Me.ORGANIZATION_VALIDATIONMESSAGE.Expression IsNot Nothing Then
                fd.ORGANIZATION_VALIDATIONMESSAGE = Me.ORGANIZATION_VALIDATIONMESSAGE.Get(context)
            End If
            If Me.ORGANIZATION_CERTIFICATIONDATA.Expression IsNot Nothing Then
                fd.ORGANIZATION_CERTIFICATIONDATA = Me.ORGANIZATION_CERTIFICATIONDATA.Get(context)
            End If
            If Me.ISSPOUSERELATIONSHIP.Expression IsNot Nothing Then
                fd.ISSPOUSERELATIONSHIP = Me.ISSPOUSERELATIONSHIP.Get(context)
            End If
            If Me.HOUSEHOLDCOPYPRIMARYCONTACTINFO.Expression IsNot Nothing Then
                fd.HOUSEHOLDCOPYPRIMARYCONTACTINFO = Me.HOUSEHOLDCOPYPRIMARYCONTACTINFO.Get(context)
            End If
            If Me.JOBCATEGORYCODEID.Expression IsNot Nothing Then
                fd.JOBCATEGORYCODEID = Me.JOBCATEGORYCODEID.Get(context)
            End If
            If Me.CAREERLEVELCODEID.Expression IsNot Nothing Then
                fd.CAREERLEVELCODEID = Me.CAREERLEVELCODEID.Get(context)
            End If
            If Me.ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then
                fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
            End If
            If Me.ORGANIZATION_INFOSOURCECODEID.Expression IsNot Nothing Then
                fd.ORGANIZATION_INFOSOURCECODEID = Me.ORGANIZATION_INFOSOURCECODEID.Get(context)
            End If
            If Me.TITLE2CODEID.Expression IsNot Nothing Then
                fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
            End If
            If Me.SUFFIX2CODEID.Expression IsNot Nothing Then
                fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
            End If
            If Me.SPOUSE_TITLE2CODEID.Expression IsNot Nothing Then
                fd.SPOUSE_TITLE2CODEID = Me.SPOUSE_TITLE2CODEID.Get(context)
            End If
            If Me.SPOUSE_SUFFIX2CODEID.Expression IsNot Nothing Then
                fd.SPOUSE_SUFFIX2CODEID = Me.SPOUSE_SUFFIX2CODEID.Get(context)
            End If
            If Me.SKIP_ADDING_SITES.Expression IsNot Nothing Then
                fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
            End If
            ' Organization soft-credit values. The two match-factor blocks below rely on the same
            ' Expression check as the earlier Decimal fields.
            If Me.ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
                fd.ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            If Me.ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
                fd.ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR = Me.ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            End If
            If Me.ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
                fd.ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            If Me.ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
                fd.ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR = Me.ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            End If
            If Me.ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
                fd.ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID = Me.ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID.Get(context)
            End If
            ' Last mapping. Any argument added to the class needs its own block here; otherwise it
            ' can be bound in the designer yet never reaches fd.
            If Me.ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
                fd.ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID = Me.ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            End If

        End Sub

        ''' <summary>
        ''' Supplies the starting form data by passing only the web service provider to the shared
        ''' LoadData method of the same-named client class. The context and ContextRecordID
        ''' parameters are required by the override but go unused, so the result does not vary with
        ''' the context record.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ContextRecordID As String) As IndividualSpouseBusinessAddFormData
            ' The Global-qualified path starts name lookup at the root namespace. The bare name
            ' IndividualSpouseBusinessAddForm would bind to this activity class, whose simple name
            ' is identical, rather than to the client class that defines LoadData.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualSpouseBusinessAddForm.LoadData(provider)
        End Function

        ''' <summary>
        ''' Fixed display name for the catalog entry, overriding the base property. It is a literal,
        ''' so it does not follow renames of the class.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Individual, Spouse, Business Add Form"
            End Get
        End Property

        ''' <summary>
        ''' Fixed description text. It is a literal, so adding or removing form fields does not
        ''' update it.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add an individual constituent, spouse(optional), and business(optional)."
            End Get
        End Property

        ''' <summary>
        ''' Record type the form is listed under, returned as a fixed string.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

   End Class
End Namespace
