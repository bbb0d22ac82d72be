Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchConstituentUpdate

Namespace EditForms.BatchConstituentUpdate

    ''' <summary>
    ''' The GeneratedCode attribute marks this class as tool-generated. Each parameter below pairs
    ''' with one copy block in AssignValuesToFormData and one property of
    ''' ConstituentUpdateBatchRowEditFormData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchRowEditForm")>
    <System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.EditFormDesigner))>
    Public NotInheritable Class ConstituentUpdateBatchRowEditForm
        Inherits Workflow.CatalogActivities.EditForm(Of ConstituentUpdateBatchRowEditFormData)

#Region "Parameters"
        ''' <summary>
        ''' Every input is optional. A parameter with no expression bound leaves the matching form
        ''' field as it was. One bound to an expression that yields Nothing writes Nothing into the
        ''' field, so "not given" and "clear this field" stay distinct.
        ''' </summary>
        Public Property SEQUENCE() As InArgument(Of System.Nullable(Of Integer))
        ''' <summary>
        ''' PRIMARYRECORDID is copied into fd like any other input. ExecuteDataFormLoad does not
        ''' read it: the row it loads comes only from its own recordId argument, so this input and
        ''' that argument are separate values.
        ''' </summary>
        Public Property PRIMARYRECORDID() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Enum-typed and not nullable, so a bound expression always writes an enum value and
        ''' cannot clear the field. GENDERCODE and SPOUSE_GENDERCODE behave the same way.
        ''' </summary>
        Public Property CONSTITUENTTYPECODE() As InArgument(Of ConstituentUpdateBatchRowEditFormData.CONSTITUENTTYPECODEVALUES)
        ''' <summary>
        ''' BIRTHDATE is a FuzzyDate from the imported WebAPI namespace. It is assigned to
        ''' fd.BIRTHDATE exactly as the bound expression yields it. This class does no conversion to
        ''' DateTime and no range check on it.
        ''' </summary>
        Public Property BIRTHDATE() As InArgument(Of FuzzyDate)
        ''' <summary>
        ''' String inputs are written exactly as their expressions yield them.
        ''' AssignValuesToFormData does no trimming, casing or length check, so none of these is
        ''' applied on this path.
        ''' </summary>
        Public Property FIRSTNAME() As InArgument(Of System.String)
        ''' <summary>
        ''' Its enum type is nested in ConstituentUpdateBatchRowEditFormData, so a bound expression
        ''' must produce a GENDERCODEVALUES value. The set of allowed values comes from that type,
        ''' not from this class.
        ''' </summary>
        Public Property GENDERCODE() As InArgument(Of ConstituentUpdateBatchRowEditFormData.GENDERCODEVALUES)
        ''' <summary>
        ''' Nullable Boolean: Nothing and False are different values here, and either one overwrites
        ''' the field once an expression is bound.
        ''' </summary>
        Public Property GIVESANONYMOUSLY() As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' KEYNAME is copied apart from FIRSTNAME, MIDDLENAME, MAIDENNAME and NICKNAME. Binding one
        ''' name part leaves every other name part in fd as it was.
        ''' </summary>
        Public Property KEYNAME() As InArgument(Of System.String)
        ''' <summary>
        ''' LOOKUP_ID is its own field. SPOUSE_LOOKUPID, BUSINESS_LOOKUPID and SPOUSE_IMPORTLOOKUPID
        ''' below are separate inputs and are not derived from it.
        ''' </summary>
        Public Property LOOKUP_ID() As InArgument(Of System.String)
        Public Property MAIDENNAME() As InArgument(Of System.String)
        Public Property MIDDLENAME() As InArgument(Of System.String)
        Public Property NICKNAME() As InArgument(Of System.String)
        ''' <summary>
        ''' SUFFIXCODEID and TITLECODEID carry IDs only. This class does no lookup, so a bound ID is
        ''' written into fd whether or not any code entry matches it.
        ''' </summary>
        Public Property SUFFIXCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property TITLECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' WEBADDRESS and BUSINESS_WEBADDRESS are different fields on fd, and binding one never
        ''' fills the other.
        ''' </summary>
        Public Property WEBADDRESS() As InArgument(Of System.String)
        ''' <summary>
        ''' DECEASED and DECEASEDDATE are copied independently, so binding only the date leaves the
        ''' DECEASED flag as it was.
        ''' </summary>
        Public Property DECEASED() As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' DECEASEDDATE has the same FuzzyDate type as BIRTHDATE. It is copied with no comparison
        ''' to BIRTHDATE or to the DECEASED flag.
        ''' </summary>
        Public Property DECEASEDDATE() As InArgument(Of FuzzyDate)
        ''' <summary>
        ''' CONSTITUENT_SITEID, like the other nullable Guid inputs, is written as given, with no
        ''' lookup or existence check in this class.
        ''' </summary>
        Public Property CONSTITUENT_SITEID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property PROSPECTMANAGERFUNDRAISERID() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' The three GROUP inputs are copied one by one. GROUPSTARTDATE is a nullable DateTime
        ''' rather than a FuzzyDate like BIRTHDATE, so an expression built for one date type does
        ''' not fit the other.
        ''' </summary>
        Public Property GROUPTYPEID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property GROUPDESCRIPTION() As InArgument(Of System.String)
        Public Property GROUPSTARTDATE() As InArgument(Of System.Nullable(Of DateTime))
        ''' <summary>
        ''' The ORG_ inputs and the BUSINESS_ inputs below fill different fields on fd. For example,
        ''' ORG_NUMEMPLOYEES and BUSINESS_NUMEMPLOYEES are separate, so binding one of such a pair
        ''' leaves the other as loaded.
        ''' </summary>
        Public Property ORG_INDUSTRYCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' This is a nullable Integer with no range check here. A bound expression yielding -1
        ''' writes -1 into fd.ORG_NUMEMPLOYEES, and one yielding Nothing clears it.
        ''' </summary>
        Public Property ORG_NUMEMPLOYEES() As InArgument(Of System.Nullable(Of Integer))
        Public Property ORG_NUMSUBSIDIARIES() As InArgument(Of System.Nullable(Of Integer))
        Public Property ORG_PARENTCORPID() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' MARITALSTATUSCODEID is independent of every SPOUSE_ input. Setting it neither requires
        ''' nor clears any spouse field.
        ''' </summary>
        Public Property MARITALSTATUSCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' The spouse inputs from SPOUSE_ID down are each copied on their own. Binding SPOUSE_ID
        ''' alone leaves every other SPOUSE_ field in fd as it was loaded.
        ''' </summary>
        Public Property SPOUSE_ID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SPOUSE_TITLECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SPOUSE_FIRSTNAME() As InArgument(Of System.String)
        Public Property SPOUSE_NICKNAME() As InArgument(Of System.String)
        Public Property SPOUSE_MIDDLENAME() As InArgument(Of System.String)
        Public Property SPOUSE_MAIDENNAME() As InArgument(Of System.String)
        ''' <summary>
        ''' SPOUSE_LASTNAME has no KEYNAME counterpart in the spouse group. It is a separate string
        ''' field, copied like the other spouse name parts.
        ''' </summary>
        Public Property SPOUSE_LASTNAME() As InArgument(Of System.String)
        Public Property SPOUSE_SUFFIXCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' SPOUSE_BIRTHDATE is a FuzzyDate like BIRTHDATE, but it is written only into
        ''' fd.SPOUSE_BIRTHDATE, never into the constituent's own birth date.
        ''' </summary>
        Public Property SPOUSE_BIRTHDATE() As InArgument(Of FuzzyDate)
        ''' <summary>
        ''' SPOUSE_GENDERCODE uses its own nested enum, SPOUSE_GENDERCODEVALUES, rather than
        ''' GENDERCODEVALUES. The two gender fields are therefore typed and set separately.
        ''' </summary>
        Public Property SPOUSE_GENDERCODE() As InArgument(Of ConstituentUpdateBatchRowEditFormData.SPOUSE_GENDERCODEVALUES)
        Public Property SPOUSE_LOOKUPID() As InArgument(Of System.String)
        ''' <summary>
        ''' SPOUSE_RELATIONSHIPTYPECODEID and SPOUSE_RECIPROCALTYPECODEID are copied independently.
        ''' A bound relationship type does not supply or change the reciprocal one.
        ''' </summary>
        Public Property SPOUSE_RELATIONSHIPTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SPOUSE_RECIPROCALTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' The business inputs from BUSINESS_ID down follow the same one-field rule as the spouse
        ''' group. Binding only BUSINESS_ID leaves the business name, address, phone and email
        ''' fields as they were loaded.
        ''' </summary>
        Public Property BUSINESS_ID() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' The address parts are copied separately: block, city, state, country, post code, CART,
        ''' DPC and LOT. For example, if fd was loaded with city A and post code P and only
        ''' BUSINESS_CITY is bound to B, fd ends up with city B beside post code P.
        ''' </summary>
        Public Property BUSINESS_ADDRESSBLOCK() As InArgument(Of System.String)
        Public Property BUSINESS_ADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property BUSINESS_CART() As InArgument(Of System.String)
        Public Property BUSINESS_CITY() As InArgument(Of System.String)
        Public Property BUSINESS_COUNTRYID() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' BUSINESS_DONOTMAIL and BUSINESS_DONOTMAILREASONCODEID are independent inputs. Binding
        ''' the flag to True neither requires nor fills the reason code here.
        ''' </summary>
        Public Property BUSINESS_DONOTMAIL() As InArgument(Of System.Nullable(Of Boolean))
        Public Property BUSINESS_DONOTMAILREASONCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property BUSINESS_DPC() As InArgument(Of System.String)
        ''' <summary>
        ''' The business email address, its type code and BUSINESS_EMAILADDRESSSTARTDATE are three
        ''' separate inputs. This class makes no link between them.
        ''' </summary>
        Public Property BUSINESS_EMAILADDRESS() As InArgument(Of System.String)
        Public Property BUSINESS_EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property BUSINESS_INDUSTRYCODEID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property BUSINESS_LOOKUPID() As InArgument(Of System.String)
        Public Property BUSINESS_LOT() As InArgument(Of System.String)
        Public Property BUSINESS_NAME() As InArgument(Of System.String)
        ''' <summary>
        ''' BUSINESS_NUMEMPLOYEES and BUSINESS_NUMSUBSIDIARIES are nullable Integers, copied without
        ''' a range check and without comparison to each other or to the ORG_ counts.
        ''' </summary>
        Public Property BUSINESS_NUMEMPLOYEES() As InArgument(Of System.Nullable(Of Integer))
        Public Property BUSINESS_NUMSUBSIDIARIES() As InArgument(Of System.Nullable(Of Integer))
        Public Property BUSINESS_PARENTCORPID() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' The phone number, phone country and phone type are copied independently. The number
        ''' string is neither parsed nor formatted on this path.
        ''' </summary>
        Public Property BUSINESS_PHONENUMBER() As InArgument(Of System.String)
        Public Property BUSINESS_PHONE_COUNTRYID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property BUSINESS_PHONETYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property BUSINESS_RELATIONSHIPTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property BUSINESS_RECIPROCALTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' BUSINESS_STATEID and BUSINESS_COUNTRYID are separate nullable Guids, and this class does
        ''' not check them against each other.
        ''' </summary>
        Public Property BUSINESS_STATEID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property BUSINESS_WEBADDRESS() As InArgument(Of System.String)
        Public Property BUSINESS_POSTCODE() As InArgument(Of System.String)
        ''' <summary>
        ''' The four SIMPLELIST parameters are separate from the relationship and reciprocal code
        ''' IDs above. Each is copied on its own, so binding one leaves its counterpart untouched.
        ''' </summary>
        Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' This flag is a nullable Boolean, so a bound Nothing clears it. That is unlike
        ''' BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR below it, which is a plain Decimal and cannot be
        ''' cleared this way.
        ''' </summary>
        Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' Plain Decimal, unlike the nullable numeric inputs. A bound expression always writes a
        ''' number, for example 0 rather than no value, so leaving it unbound is the only way to
        ''' keep the field's current value. The other three match factors behave the same way.
        ''' </summary>
        Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR() As InArgument(Of Decimal)
        ''' <summary>
        ''' This is the reciprocal counterpart of the primary soft credit flag. Each of the four
        ''' business soft credit inputs is copied on its own.
        ''' </summary>
        Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As InArgument(Of System.Nullable(Of Boolean))
        Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR() As InArgument(Of Decimal)
        ''' <summary>
        ''' The primary and reciprocal recognition type code IDs are separate nullable Guid inputs.
        ''' Binding one does not fill the other.
        ''' </summary>
        Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' BUSINESS_EMAILADDRESSSTARTDATE is a nullable DateTime. If it is left unbound, fd keeps
        ''' the loaded start date even when BUSINESS_EMAILADDRESS is bound to a new address.
        ''' </summary>
        Public Property BUSINESS_EMAILADDRESSSTARTDATE() As InArgument(Of System.Nullable(Of DateTime))
        ''' <summary>
        ''' The spouse soft credit inputs mirror the business ones with the same types: nullable
        ''' Boolean flags and plain Decimal match factors.
        ''' </summary>
        Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As InArgument(Of System.Nullable(Of Boolean))
        Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR() As InArgument(Of Decimal)
        Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As InArgument(Of System.Nullable(Of Boolean))
        Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR() As InArgument(Of Decimal)
        Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' SPOUSE_IMPORTLOOKUPID is a field separate from SPOUSE_LOOKUPID. The two are copied
        ''' independently, and neither is derived from the other.
        ''' </summary>
        Public Property SPOUSE_IMPORTLOOKUPID() As InArgument(Of System.String)
#End Region

#Region "Result Properties"
#End Region

#Region "AssignValuesToFormData"
        ''' <summary>
        ''' Copies inputs onto fd one field at a time. Each block touches only its own field and
        ''' reads nothing another block wrote, so the order of the blocks does not matter. A
        ''' parameter added to the class without a block here is accepted by the designer but never
        ''' reaches the form data.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(
            ByVal context As System.Activities.CodeActivityContext,
            ByVal fd As ConstituentUpdateBatchRowEditFormData)
            ' Holds the expression of the argument being checked. It is reused for every block and
            ' only tested against Nothing.
            Dim a As Activity
            ' Each argument property is read without a null check, so it must hold an InArgument
            ' instance even when no expression is bound.
            a = Me.SEQUENCE.Expression
            ' The test is on whether an expression is bound, not on the value it yields. For
            ' example, FIRSTNAME bound to an expression returning Nothing clears fd.FIRSTNAME,
            ' while FIRSTNAME left unbound keeps whatever fd already held.
            If Not a Is Nothing Then
                ' Get evaluates the bound expression against this execution's context. The value
                ' is read at this point, not when the activity was configured.
                fd.SEQUENCE = Me.SEQUENCE.Get(context)
            End If
            ' a is overwritten before each test, so the expression from the previous block never
            ' decides whether this one copies.
            a = Me.PRIMARYRECORDID.Expression
            If Not a Is Nothing Then
                fd.PRIMARYRECORDID = Me.PRIMARYRECORDID.Get(context)
            End If
            ' No check that the value is a named member of the enum is made here. Whatever enum
            ' value Get returns is assigned as is.
            a = Me.CONSTITUENTTYPECODE.Expression
            If Not a Is Nothing Then
                fd.CONSTITUENTTYPECODE = Me.CONSTITUENTTYPECODE.Get(context)
            End If
            a = Me.BIRTHDATE.Expression
            If Not a Is Nothing Then
                fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
            End If
            a = Me.FIRSTNAME.Expression
            If Not a Is Nothing Then
                fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            End If
            a = Me.GENDERCODE.Expression
            If Not a Is Nothing Then
                fd.GENDERCODE = Me.GENDERCODE.Get(context)
            End If
            a = Me.GIVESANONYMOUSLY.Expression
            If Not a Is Nothing Then
                fd.GIVESANONYMOUSLY = Me.GIVESANONYMOUSLY.Get(context)
            End If
            a = Me.KEYNAME.Expression
            If Not a Is Nothing Then
                fd.KEYNAME = Me.KEYNAME.Get(context)
            End If
            a = Me.LOOKUP_ID.Expression
            If Not a Is Nothing Then
                fd.LOOKUP_ID = Me.LOOKUP_ID.Get(context)
            End If
            a = Me.MAIDENNAME.Expression
            If Not a Is Nothing Then
                fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
            End If
            a = Me.MIDDLENAME.Expression
            If Not a Is Nothing Then
                fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
            End If
            a = Me.NICKNAME.Expression
            If Not a Is Nothing Then
                fd.NICKNAME = Me.NICKNAME.Get(context)
            End If
            a = Me.SUFFIXCODEID.Expression
            If Not a Is Nothing Then
                fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
            End If
            a = Me.TITLECODEID.Expression
            If Not a Is Nothing Then
                fd.TITLECODEID = Me.TITLECODEID.Get(context)
            End If
            a = Me.WEBADDRESS.Expression
            If Not a Is Nothing Then
                fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
            End If
            ' A bound expression yielding False writes False, and one yielding Nothing writes
            ' Nothing. Either one replaces the loaded flag.
            a = Me.DECEASED.Expression
            If Not a Is Nothing Then
                fd.DECEASED = Me.DECEASED.Get(context)
            End If
            a = Me.DECEASEDDATE.Expression
            If Not a Is Nothing Then
                fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
            End If
            a = Me.CONSTITUENT_SITEID.Expression
            If Not a Is Nothing Then
                fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
            End If
            a = Me.PROSPECTMANAGERFUNDRAISERID.Expression
            If Not a Is Nothing Then
                fd.PROSPECTMANAGERFUNDRAISERID = Me.PROSPECTMANAGERFUNDRAISERID.Get(context)
            End If
            a = Me.GROUPTYPEID.Expression
            If Not a Is Nothing Then
                fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
            End If
            a = Me.GROUPDESCRIPTION.Expression
            If Not a Is Nothing Then
                fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
            End If
            a = Me.GROUPSTARTDATE.Expression
            If Not a Is Nothing Then
                fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
            End If
            a = Me.ORG_INDUSTRYCODEID.Expression
            If Not a Is Nothing Then
                fd.ORG_INDUSTRYCODEID = Me.ORG_INDUSTRYCODEID.Get(context)
            End If
            ' ORG_NUMEMPLOYEES and ORG_NUMSUBSIDIARIES are copied in separate blocks, with no
            ' comparison between the two counts.
            a = Me.ORG_NUMEMPLOYEES.Expression
            If Not a Is Nothing Then
                fd.ORG_NUMEMPLOYEES = Me.ORG_NUMEMPLOYEES.Get(context)
            End If
            a = Me.ORG_NUMSUBSIDIARIES.Expression
            If Not a Is Nothing Then
                fd.ORG_NUMSUBSIDIARIES = Me.ORG_NUMSUBSIDIARIES.Get(context)
            End If
            a = Me.ORG_PARENTCORPID.Expression
            If Not a Is Nothing Then
                fd.ORG_PARENTCORPID = Me.ORG_PARENTCORPID.Get(context)
            End If
            a = Me.MARITALSTATUSCODEID.Expression
            If Not a Is Nothing Then
                fd.MARITALSTATUSCODEID = Me.MARITALSTATUSCODEID.Get(context)
            End If
            ' The spouse blocks start here. If only some spouse inputs are bound, fd ends up
            ' holding the new values for those and the loaded values for the rest.
            a = Me.SPOUSE_ID.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_ID = Me.SPOUSE_ID.Get(context)
            End If
            a = Me.SPOUSE_TITLECODEID.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
            End If
            a = Me.SPOUSE_FIRSTNAME.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
            End If
            a = Me.SPOUSE_NICKNAME.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
            End If
            a = Me.SPOUSE_MIDDLENAME.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
            End If
            a = Me.SPOUSE_MAIDENNAME.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
            End If
            a = Me.SPOUSE_LASTNAME.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_LASTNAME = Me.SPOUSE_LASTNAME.Get(context)
            End If
            a = Me.SPOUSE_SUFFIXCODEID.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
            End If
            a = Me.SPOUSE_BIRTHDATE.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
            End If
            ' Because SPOUSE_GENDERCODE is a non-nullable enum, a bound expression here always
            ' overwrites fd.SPOUSE_GENDERCODE with some enum value.
            a = Me.SPOUSE_GENDERCODE.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
            End If
            a = Me.SPOUSE_LOOKUPID.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_LOOKUPID = Me.SPOUSE_LOOKUPID.Get(context)
            End If
            a = Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
            End If
            a = Me.SPOUSE_RECIPROCALTYPECODEID.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
            End If
            ' The business blocks start here and follow the same partial-update rule: only bound
            ' business inputs change fd.
            a = Me.BUSINESS_ID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_ID = Me.BUSINESS_ID.Get(context)
            End If
            a = Me.BUSINESS_ADDRESSBLOCK.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_ADDRESSBLOCK = Me.BUSINESS_ADDRESSBLOCK.Get(context)
            End If
            a = Me.BUSINESS_ADDRESSTYPECODEID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_ADDRESSTYPECODEID = Me.BUSINESS_ADDRESSTYPECODEID.Get(context)
            End If
            a = Me.BUSINESS_CART.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_CART = Me.BUSINESS_CART.Get(context)
            End If
            a = Me.BUSINESS_CITY.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_CITY = Me.BUSINESS_CITY.Get(context)
            End If
            a = Me.BUSINESS_COUNTRYID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_COUNTRYID = Me.BUSINESS_COUNTRYID.Get(context)
            End If
            a = Me.BUSINESS_DONOTMAIL.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_DONOTMAIL = Me.BUSINESS_DONOTMAIL.Get(context)
            End If
            a = Me.BUSINESS_DONOTMAILREASONCODEID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_DONOTMAILREASONCODEID = Me.BUSINESS_DONOTMAILREASONCODEID.Get(context)
            End If
            a = Me.BUSINESS_DPC.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_DPC = Me.BUSINESS_DPC.Get(context)
            End If
            a = Me.BUSINESS_EMAILADDRESS.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_EMAILADDRESS = Me.BUSINESS_EMAILADDRESS.Get(context)
            End If
            a = Me.BUSINESS_EMAILADDRESSTYPECODEID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_EMAILADDRESSTYPECODEID = Me.BUSINESS_EMAILADDRESSTYPECODEID.Get(context)
            End If
            a = Me.BUSINESS_INDUSTRYCODEID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_INDUSTRYCODEID = Me.BUSINESS_INDUSTRYCODEID.Get(context)
            End If
            a = Me.BUSINESS_LOOKUPID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_LOOKUPID = Me.BUSINESS_LOOKUPID.Get(context)
            End If
            a = Me.BUSINESS_LOT.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_LOT = Me.BUSINESS_LOT.Get(context)
            End If
            a = Me.BUSINESS_NAME.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_NAME = Me.BUSINESS_NAME.Get(context)
            End If
            ' For nullable Integer counts, Get may return Nothing, and that Nothing is assigned as
            ' well, clearing the loaded count.
            a = Me.BUSINESS_NUMEMPLOYEES.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_NUMEMPLOYEES = Me.BUSINESS_NUMEMPLOYEES.Get(context)
            End If
            a = Me.BUSINESS_NUMSUBSIDIARIES.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_NUMSUBSIDIARIES = Me.BUSINESS_NUMSUBSIDIARIES.Get(context)
            End If
            a = Me.BUSINESS_PARENTCORPID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_PARENTCORPID = Me.BUSINESS_PARENTCORPID.Get(context)
            End If
            a = Me.BUSINESS_PHONENUMBER.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_PHONENUMBER = Me.BUSINESS_PHONENUMBER.Get(context)
            End If
            a = Me.BUSINESS_PHONE_COUNTRYID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_PHONE_COUNTRYID = Me.BUSINESS_PHONE_COUNTRYID.Get(context)
            End If
            a = Me.BUSINESS_PHONETYPECODEID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_PHONETYPECODEID = Me.BUSINESS_PHONETYPECODEID.Get(context)
            End If
            a = Me.BUSINESS_RELATIONSHIPTYPECODEID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_RELATIONSHIPTYPECODEID = Me.BUSINESS_RELATIONSHIPTYPECODEID.Get(context)
            End If
            a = Me.BUSINESS_RECIPROCALTYPECODEID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_RECIPROCALTYPECODEID = Me.BUSINESS_RECIPROCALTYPECODEID.Get(context)
            End If
            a = Me.BUSINESS_STATEID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_STATEID = Me.BUSINESS_STATEID.Get(context)
            End If
            a = Me.BUSINESS_WEBADDRESS.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_WEBADDRESS = Me.BUSINESS_WEBADDRESS.Get(context)
            End If
            a = Me.BUSINESS_POSTCODE.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_POSTCODE = Me.BUSINESS_POSTCODE.Get(context)
            End If
            ' The SIMPLELIST blocks write their own fields. They do not read
            ' fd.SPOUSE_RELATIONSHIPTYPECODEID or the other code IDs assigned earlier in this same
            ' call.
            a = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
            End If
            a = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
            End If
            a = Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
            End If
            a = Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
            End If
            ' The soft credit flags and their match factors are copied independently. A factor is
            ' written whenever it is bound, whatever the matching RELATIONSHIPEXISTS flag holds,
            ' and the two are not checked against each other here.
            a = Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            ' A bound factor of 0 is written as 0, not skipped. Only an unbound factor leaves the
            ' loaded value in place.
            a = Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            End If
            a = Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            ' The reciprocal factor follows the primary rule. For example, a bound expression
            ' yielding 0.5 writes 0.5 even when BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            ' holds False.
            a = Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            End If
            a = Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
            End If
            a = Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            End If
            ' This block is written after BUSINESS_EMAILADDRESS, but it does not look at the
            ' address to decide whether to copy.
            a = Me.BUSINESS_EMAILADDRESSSTARTDATE.Expression
            If Not a Is Nothing Then
                fd.BUSINESS_EMAILADDRESSSTARTDATE = Me.BUSINESS_EMAILADDRESSSTARTDATE.Get(context)
            End If
            ' The spouse soft credit blocks repeat the business pattern: each flag and factor is
            ' tested only on whether its own expression is bound.
            a = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            a = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            End If
            a = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            ' A bound spouse reciprocal factor of 0 writes 0. Only leaving it unbound keeps the
            ' loaded factor.
            a = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            End If
            a = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
            End If
            a = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            End If
            ' This is the last copy in the method. The method returns nothing and writes only to
            ' fd; the activity's argument properties are only read.
            a = Me.SPOUSE_IMPORTLOOKUPID.Expression
            If Not a Is Nothing Then
                fd.SPOUSE_IMPORTLOOKUPID = Me.SPOUSE_IMPORTLOOKUPID.Get(context)
            End If
        End Sub
#End Region

#Region "ExecuteDataFormLoad"
        ''' <summary>
        ''' Loads an existing row by recordId through the web API client and returns that form data
        ''' as received. recordId is passed on as given, with no check here for empty or malformed
        ''' values.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(
            ByVal context As System.Activities.CodeActivityContext,
            ByVal provider As DorveTecWebServiceProvider,
            ByVal recordId As String) As ConstituentUpdateBatchRowEditFormData
            ' Qualified from Global because the client class has the same name as this activity. A
            ' bare ConstituentUpdateBatchRowEditForm here would bind to this activity class
            ' instead of the client class.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchConstituentUpdate.ConstituentUpdateBatchRowEditForm.LoadData(provider, recordId)
        End Function
#End Region

#Region "CatalogSpec Properties"
        ''' <summary>
        ''' The three catalog spec values are constant literals, not read from the form data or the
        ''' context, so every instance reports the same name, description and record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' This override supplies text only. Neither AssignValuesToFormData nor
                ' ExecuteDataFormLoad reads it.
                Return "Constituent Update Batch Row Edit Form"
            End Get
        End Property

        ''' <summary>
        ''' CatalogSpecDescription is a fixed literal like the name. It does not vary with the
        ''' loaded row or with the bound inputs.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                ' Editing this text changes what every instance reports, since no per-instance
                ' value is mixed in.
                Return "Edit dataform template for constituent update batch records."
            End Get
        End Property

        ''' <summary>
        ''' CatalogSpecRecordType returns a fixed literal rather than anything read from fd or the
        ''' context.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                ' The text reads as the words of the BatchConstituentUpdate namespace with spaces
                ' between them. It is returned unchanged on every read.
                Return "Batch Constituent Update"
            End Get
        End Property
#End Region

    End Class
End Namespace
