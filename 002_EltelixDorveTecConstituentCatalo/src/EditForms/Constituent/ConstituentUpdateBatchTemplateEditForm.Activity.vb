' Exposes a constituent update batch template edit form as a workflow activity. Each public
' InArgument property carries one form field into the activity, and the overrides plug this form
' into the base EditForm. ExecuteDataFormLoad fetches the form data for a record id by handing the
' web-service provider to the web API client's LoadData. AssignValuesToFormData copies into a
' form-data object only those arguments that have been bound to an expression. The three catalog
' properties return fixed strings that name and describe the form and give its record type.
Option Strict On
Option Explicit On
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.Constituent

''' <summary>
''' Sealed activity whose base, EditForm(Of ConstituentUpdateBatchTemplateEditFormData), fixes the
''' data type that both overrides below receive and return. The Designer attribute attaches
''' EditFormDesigner as its design surface. The toolbox attribute supplies an embedded image
''' resource name and the label ConstituentUpdateBatchTemplateEditForm for it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> <System.ComponentModel.Designer(GetType(EditFormDesigner))> <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchTemplateEditForm")> Public NotInheritable Class ConstituentUpdateBatchTemplateEditForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of ConstituentUpdateBatchTemplateEditFormData)


''' <summary>
''' Each argument below mirrors the form-data property of the same name. A value reaches the form
''' only if the argument has an expression, so an unbound argument leaves the field alone rather
''' than resetting it.
''' </summary>
Public Property VALIDATEONLY As System.Activities.InArgument(Of Nullable(Of Boolean))

''' <summary>
''' The enum types for this and the two gender arguments are nested in the form-data class. Under
''' Option Strict On, a narrowing mismatch between an argument and its field fails to build rather
''' than converting silently.
''' </summary>
Public Property CONSTITUENTTYPECODE As System.Activities.InArgument(Of ConstituentUpdateBatchTemplateEditFormData.CONSTITUENTTYPECODEVALUES)

''' <summary>
''' BIRTHDATE, DECEASEDDATE and SPOUSE_BIRTHDATE use FuzzyDate, while GROUPSTARTDATE and
''' BUSINESS_EMAILADDRESSSTARTDATE use Nullable(Of DateTime). The two kinds cannot be swapped here
''' without the matching field types changing too.
''' </summary>
Public Property BIRTHDATE As System.Activities.InArgument(Of FuzzyDate)

Public Property FIRSTNAME As System.Activities.InArgument(Of String)

Public Property GENDERCODE As System.Activities.InArgument(Of ConstituentUpdateBatchTemplateEditFormData.GENDERCODEVALUES)

Public Property GIVESANONYMOUSLY As System.Activities.InArgument(Of Nullable(Of Boolean))

Public Property KEYNAME As System.Activities.InArgument(Of String)

Public Property LOOKUPID As System.Activities.InArgument(Of String)

Public Property MAIDENNAME As System.Activities.InArgument(Of String)

Public Property MIDDLENAME As System.Activities.InArgument(Of String)

Public Property NICKNAME As System.Activities.InArgument(Of String)

''' <summary>
''' Code and record identifiers are Nullable(Of Guid). A bound expression that yields Nothing
''' therefore writes Nothing into the field and clears it, while an unbound argument leaves the
''' field untouched.
''' </summary>
Public Property SUFFIXCODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property TITLECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property WEBADDRESS As System.Activities.InArgument(Of String)

Public Property DECEASED As System.Activities.InArgument(Of Nullable(Of Boolean))

Public Property DECEASEDDATE As System.Activities.InArgument(Of FuzzyDate)

Public Property CONSTITUENT_SITEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property PROSPECTMANAGERFUNDRAISERID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property GROUPTYPEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property GROUPDESCRIPTION As System.Activities.InArgument(Of String)

Public Property GROUPSTARTDATE As System.Activities.InArgument(Of Nullable(Of DateTime))

Public Property ORG_INDUSTRYCODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property ORG_NUMEMPLOYEES As System.Activities.InArgument(Of Nullable(Of Integer))

Public Property ORG_NUMSUBSIDIARIES As System.Activities.InArgument(Of Nullable(Of Integer))

Public Property ORG_PARENTCORPID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property MARITALSTATUSCODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property SPOUSE_ID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property SPOUSE_TITLECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property SPOUSE_FIRSTNAME As System.Activities.InArgument(Of String)

Public Property SPOUSE_NICKNAME As System.Activities.InArgument(Of String)

Public Property SPOUSE_MIDDLENAME As System.Activities.InArgument(Of String)

Public Property SPOUSE_MAIDENNAME As System.Activities.InArgument(Of String)

Public Property SPOUSE_LASTNAME As System.Activities.InArgument(Of String)

Public Property SPOUSE_SUFFIXCODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property SPOUSE_BIRTHDATE As System.Activities.InArgument(Of FuzzyDate)

Public Property SPOUSE_GENDERCODE As System.Activities.InArgument(Of ConstituentUpdateBatchTemplateEditFormData.SPOUSE_GENDERCODEVALUES)

Public Property SPOUSE_LOOKUPID As System.Activities.InArgument(Of String)

Public Property SPOUSE_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property SPOUSE_RECIPROCALTYPECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_ID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_ADDRESSBLOCK As System.Activities.InArgument(Of String)

Public Property BUSINESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_CART As System.Activities.InArgument(Of String)

Public Property BUSINESS_CITY As System.Activities.InArgument(Of String)

Public Property BUSINESS_COUNTRYID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_DONOTMAIL As System.Activities.InArgument(Of Nullable(Of Boolean))

Public Property BUSINESS_DONOTMAILREASONCODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_DPC As System.Activities.InArgument(Of String)

Public Property BUSINESS_EMAILADDRESS As System.Activities.InArgument(Of String)

Public Property BUSINESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_INDUSTRYCODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_LOOKUPID As System.Activities.InArgument(Of String)

Public Property BUSINESS_LOT As System.Activities.InArgument(Of String)

Public Property BUSINESS_NAME As System.Activities.InArgument(Of String)

Public Property BUSINESS_NUMEMPLOYEES As System.Activities.InArgument(Of Nullable(Of Integer))

Public Property BUSINESS_NUMSUBSIDIARIES As System.Activities.InArgument(Of Nullable(Of Integer))

Public Property BUSINESS_PARENTCORPID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_PHONENUMBER As System.Activities.InArgument(Of String)

Public Property BUSINESS_PHONE_COUNTRYID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_PHONETYPECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_RECIPROCALTYPECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_STATEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_WEBADDRESS As System.Activities.InArgument(Of String)

Public Property BUSINESS_POSTCODE As System.Activities.InArgument(Of String)

''' <summary>
''' The four SIMPLELIST arguments feed fields separate from the plain RELATIONSHIPTYPECODEID and
''' RECIPROCALTYPECODEID ones. Binding one set neither fills nor clears the other, since each
''' argument is copied only to its own field.
''' </summary>
Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of Nullable(Of Boolean))

''' <summary>
''' The four match-factor arguments are plain Decimal, not nullable, so a bound one always writes a
''' number and cannot clear the field. The only way to keep the field's existing value is to leave
''' the argument unbound.
''' </summary>
Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)

Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of Nullable(Of Boolean))

Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)

Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BUSINESS_EMAILADDRESSSTARTDATE As System.Activities.InArgument(Of Nullable(Of DateTime))

Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of Nullable(Of Boolean))

Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)

Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of Nullable(Of Boolean))

Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)

Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))

''' <summary>
''' BATCHOWNERID and BATCHROWID are copied like any other field. Nothing in this class ties them to
''' the record id used when loading.
''' </summary>
Public Property BATCHOWNERID As System.Activities.InArgument(Of Nullable(Of System.Guid))

Public Property BATCHROWID As System.Activities.InArgument(Of Nullable(Of System.Guid))

''' <summary>
''' Copies bound argument values onto fd, one field per argument, each guarded by its own Expression
''' check. Every write targets a distinct property, so the order of the steps has no effect on the
''' result. Example: with FIRSTNAME bound to "Ann" and DECEASED bound to an expression yielding
''' Nothing, fd.FIRSTNAME becomes "Ann" and fd.DECEASED becomes Nothing, and every other field keeps
''' the value fd held on entry. Each argument property must hold an InArgument object, even an empty
''' one, because its Expression is read on every call.
''' </summary>
Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentUpdateBatchTemplateEditFormData)

' Testing Expression rather than the value tells "not bound" apart from "bound to Nothing or
' False". Get runs only for a bound argument and is evaluated in this activity's context.
If (Not VALIDATEONLY.Expression Is Nothing) Then
	fd.VALIDATEONLY = VALIDATEONLY.Get(context)
End If

' The enum value is copied as is, with no range check made here.
If (Not CONSTITUENTTYPECODE.Expression Is Nothing) Then
	fd.CONSTITUENTTYPECODE = CONSTITUENTTYPECODE.Get(context)
End If

If (Not BIRTHDATE.Expression Is Nothing) Then
	fd.BIRTHDATE = BIRTHDATE.Get(context)
End If

If (Not FIRSTNAME.Expression Is Nothing) Then
	fd.FIRSTNAME = FIRSTNAME.Get(context)
End If

If (Not GENDERCODE.Expression Is Nothing) Then
	fd.GENDERCODE = GENDERCODE.Get(context)
End If

If (Not GIVESANONYMOUSLY.Expression Is Nothing) Then
	fd.GIVESANONYMOUSLY = GIVESANONYMOUSLY.Get(context)
End If

If (Not KEYNAME.Expression Is Nothing) Then
	fd.KEYNAME = KEYNAME.Get(context)
End If

If (Not LOOKUPID.Expression Is Nothing) Then
	fd.LOOKUPID = LOOKUPID.Get(context)
End If

If (Not MAIDENNAME.Expression Is Nothing) Then
	fd.MAIDENNAME = MAIDENNAME.Get(context)
End If

If (Not MIDDLENAME.Expression Is Nothing) Then
	fd.MIDDLENAME = MIDDLENAME.Get(context)
End If

If (Not NICKNAME.Expression Is Nothing) Then
	fd.NICKNAME = NICKNAME.Get(context)
End If

If (Not SUFFIXCODEID.Expression Is Nothing) Then
	fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
End If

If (Not TITLECODEID.Expression Is Nothing) Then
	fd.TITLECODEID = TITLECODEID.Get(context)
End If

If (Not WEBADDRESS.Expression Is Nothing) Then
	fd.WEBADDRESS = WEBADDRESS.Get(context)
End If

' DECEASED and DECEASEDDATE are copied independently. Binding a date does not set the flag, and
' binding the flag to False does not clear the date.
If (Not DECEASED.Expression Is Nothing) Then
	fd.DECEASED = DECEASED.Get(context)
End If

If (Not DECEASEDDATE.Expression Is Nothing) Then
	fd.DECEASEDDATE = DECEASEDDATE.Get(context)
End If

If (Not CONSTITUENT_SITEID.Expression Is Nothing) Then
	fd.CONSTITUENT_SITEID = CONSTITUENT_SITEID.Get(context)
End If

If (Not PROSPECTMANAGERFUNDRAISERID.Expression Is Nothing) Then
	fd.PROSPECTMANAGERFUNDRAISERID = PROSPECTMANAGERFUNDRAISERID.Get(context)
End If

' Group and organisation fields are copied whatever CONSTITUENTTYPECODE holds. This method clears
' no field that does not fit the chosen type.
If (Not GROUPTYPEID.Expression Is Nothing) Then
	fd.GROUPTYPEID = GROUPTYPEID.Get(context)
End If

If (Not GROUPDESCRIPTION.Expression Is Nothing) Then
	fd.GROUPDESCRIPTION = GROUPDESCRIPTION.Get(context)
End If

If (Not GROUPSTARTDATE.Expression Is Nothing) Then
	fd.GROUPSTARTDATE = GROUPSTARTDATE.Get(context)
End If

If (Not ORG_INDUSTRYCODEID.Expression Is Nothing) Then
	fd.ORG_INDUSTRYCODEID = ORG_INDUSTRYCODEID.Get(context)
End If

' Counts are Nullable(Of Integer). A bound Nothing clears the count, and no sign or range check
' happens before the write.
If (Not ORG_NUMEMPLOYEES.Expression Is Nothing) Then
	fd.ORG_NUMEMPLOYEES = ORG_NUMEMPLOYEES.Get(context)
End If

If (Not ORG_NUMSUBSIDIARIES.Expression Is Nothing) Then
	fd.ORG_NUMSUBSIDIARIES = ORG_NUMSUBSIDIARIES.Get(context)
End If

If (Not ORG_PARENTCORPID.Expression Is Nothing) Then
	fd.ORG_PARENTCORPID = ORG_PARENTCORPID.Get(context)
End If

If (Not MARITALSTATUSCODEID.Expression Is Nothing) Then
	fd.MARITALSTATUSCODEID = MARITALSTATUSCODEID.Get(context)
End If

' Spouse fields start here, and each is copied on its own. Binding SPOUSE_ID does not fill or
' clear the spouse name fields, and binding names does not require SPOUSE_ID.
If (Not SPOUSE_ID.Expression Is Nothing) Then
	fd.SPOUSE_ID = SPOUSE_ID.Get(context)
End If

If (Not SPOUSE_TITLECODEID.Expression Is Nothing) Then
	fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
End If

If (Not SPOUSE_FIRSTNAME.Expression Is Nothing) Then
	fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
End If

If (Not SPOUSE_NICKNAME.Expression Is Nothing) Then
	fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
End If

If (Not SPOUSE_MIDDLENAME.Expression Is Nothing) Then
	fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
End If

If (Not SPOUSE_MAIDENNAME.Expression Is Nothing) Then
	fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
End If

If (Not SPOUSE_LASTNAME.Expression Is Nothing) Then
	fd.SPOUSE_LASTNAME = SPOUSE_LASTNAME.Get(context)
End If

If (Not SPOUSE_SUFFIXCODEID.Expression Is Nothing) Then
	fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
End If

If (Not SPOUSE_BIRTHDATE.Expression Is Nothing) Then
	fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
End If

If (Not SPOUSE_GENDERCODE.Expression Is Nothing) Then
	fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
End If

If (Not SPOUSE_LOOKUPID.Expression Is Nothing) Then
	fd.SPOUSE_LOOKUPID = SPOUSE_LOOKUPID.Get(context)
End If

If (Not SPOUSE_RELATIONSHIPTYPECODEID.Expression Is Nothing) Then
	fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
End If

If (Not SPOUSE_RECIPROCALTYPECODEID.Expression Is Nothing) Then
	fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
End If

' Business fields follow the same pattern, with address, phone and email parts copied one by one.
' A partial set of bindings yields a partly changed address, with the rest left as fd had them.
If (Not BUSINESS_ID.Expression Is Nothing) Then
	fd.BUSINESS_ID = BUSINESS_ID.Get(context)
End If

If (Not BUSINESS_ADDRESSBLOCK.Expression Is Nothing) Then
	fd.BUSINESS_ADDRESSBLOCK = BUSINESS_ADDRESSBLOCK.Get(context)
End If

If (Not BUSINESS_ADDRESSTYPECODEID.Expression Is Nothing) Then
	fd.BUSINESS_ADDRESSTYPECODEID = BUSINESS_ADDRESSTYPECODEID.Get(context)
End If

If (Not BUSINESS_CART.Expression Is Nothing) Then
	fd.BUSINESS_CART = BUSINESS_CART.Get(context)
End If

If (Not BUSINESS_CITY.Expression Is Nothing) Then
	fd.BUSINESS_CITY = BUSINESS_CITY.Get(context)
End If

If (Not BUSINESS_COUNTRYID.Expression Is Nothing) Then
	fd.BUSINESS_COUNTRYID = BUSINESS_COUNTRYID.Get(context)
End If

If (Not BUSINESS_DONOTMAIL.Expression Is Nothing) Then
	fd.BUSINESS_DONOTMAIL = BUSINESS_DONOTMAIL.Get(context)
End If

If (Not BUSINESS_DONOTMAILREASONCODEID.Expression Is Nothing) Then
	fd.BUSINESS_DONOTMAILREASONCODEID = BUSINESS_DONOTMAILREASONCODEID.Get(context)
End If

If (Not BUSINESS_DPC.Expression Is Nothing) Then
	fd.BUSINESS_DPC = BUSINESS_DPC.Get(context)
End If

If (Not BUSINESS_EMAILADDRESS.Expression Is Nothing) Then
	fd.BUSINESS_EMAILADDRESS = BUSINESS_EMAILADDRESS.Get(context)
End If

If (Not BUSINESS_EMAILADDRESSTYPECODEID.Expression Is Nothing) Then
	fd.BUSINESS_EMAILADDRESSTYPECODEID = BUSINESS_EMAILADDRESSTYPECODEID.Get(context)
End If

If (Not BUSINESS_INDUSTRYCODEID.Expression Is Nothing) Then
	fd.BUSINESS_INDUSTRYCODEID = BUSINESS_INDUSTRYCODEID.Get(context)
End If

If (Not BUSINESS_LOOKUPID.Expression Is Nothing) Then
	fd.BUSINESS_LOOKUPID = BUSINESS_LOOKUPID.Get(context)
End If

If (Not BUSINESS_LOT.Expression Is Nothing) Then
	fd.BUSINESS_LOT = BUSINESS_LOT.Get(context)
End If

If (Not BUSINESS_NAME.Expression Is Nothing) Then
	fd.BUSINESS_NAME = BUSINESS_NAME.Get(context)
End If

If (Not BUSINESS_NUMEMPLOYEES.Expression Is Nothing) Then
	fd.BUSINESS_NUMEMPLOYEES = BUSINESS_NUMEMPLOYEES.Get(context)
End If

If (Not BUSINESS_NUMSUBSIDIARIES.Expression Is Nothing) Then
	fd.BUSINESS_NUMSUBSIDIARIES = BUSINESS_NUMSUBSIDIARIES.Get(context)
End If

If (Not BUSINESS_PARENTCORPID.Expression Is Nothing) Then
	fd.BUSINESS_PARENTCORPID = BUSINESS_PARENTCORPID.Get(context)
End If

If (Not BUSINESS_PHONENUMBER.Expression Is Nothing) Then
	fd.BUSINESS_PHONENUMBER = BUSINESS_PHONENUMBER.Get(context)
End If

If (Not BUSINESS_PHONE_COUNTRYID.Expression Is Nothing) Then
	fd.BUSINESS_PHONE_COUNTRYID = BUSINESS_PHONE_COUNTRYID.Get(context)
End If

If (Not BUSINESS_PHONETYPECODEID.Expression Is Nothing) Then
	fd.BUSINESS_PHONETYPECODEID = BUSINESS_PHONETYPECODEID.Get(context)
End If

If (Not BUSINESS_RELATIONSHIPTYPECODEID.Expression Is Nothing) Then
	fd.BUSINESS_RELATIONSHIPTYPECODEID = BUSINESS_RELATIONSHIPTYPECODEID.Get(context)
End If

If (Not BUSINESS_RECIPROCALTYPECODEID.Expression Is Nothing) Then
	fd.BUSINESS_RECIPROCALTYPECODEID = BUSINESS_RECIPROCALTYPECODEID.Get(context)
End If

If (Not BUSINESS_STATEID.Expression Is Nothing) Then
	fd.BUSINESS_STATEID = BUSINESS_STATEID.Get(context)
End If

If (Not BUSINESS_WEBADDRESS.Expression Is Nothing) Then
	fd.BUSINESS_WEBADDRESS = BUSINESS_WEBADDRESS.Get(context)
End If

If (Not BUSINESS_POSTCODE.Expression Is Nothing) Then
	fd.BUSINESS_POSTCODE = BUSINESS_POSTCODE.Get(context)
End If

If (Not SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression Is Nothing) Then
	fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
End If

If (Not SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression Is Nothing) Then
	fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
End If

If (Not BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression Is Nothing) Then
	fd.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
End If

If (Not BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression Is Nothing) Then
	fd.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
End If

If (Not BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing) Then
	fd.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
End If

' For example, a bound expression yielding 0.5 writes 0.5. Since Decimal has no Nothing, no
' binding can clear this factor.
If (Not BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing) Then
	fd.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
End If

If (Not BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing) Then
	fd.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
End If

If (Not BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing) Then
	fd.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
End If

If (Not BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing) Then
	fd.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
End If

If (Not BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing) Then
	fd.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
End If

If (Not BUSINESS_EMAILADDRESSSTARTDATE.Expression Is Nothing) Then
	fd.BUSINESS_EMAILADDRESSSTARTDATE = BUSINESS_EMAILADDRESSSTARTDATE.Get(context)
End If

If (Not SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing) Then
	fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
End If

If (Not SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing) Then
	fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
End If

If (Not SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing) Then
	fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
End If

If (Not SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing) Then
	fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
End If

If (Not SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing) Then
	fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
End If

If (Not SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing) Then
	fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
End If

' The batch identifiers are copied last, but because every step writes its own field, moving them
' would not change the outcome.
If (Not BATCHOWNERID.Expression Is Nothing) Then
	fd.BATCHOWNERID = BATCHOWNERID.Get(context)
End If

If (Not BATCHROWID.Expression Is Nothing) Then
	fd.BATCHROWID = BATCHROWID.Get(context)
End If

End Sub

''' <summary>
''' Loads the form's data for recordId by delegating to the shared LoadData of the web API client
''' form with the same simple name. The call is qualified with Global because, inside this
''' namespace, the unqualified name would resolve to this activity class. No caching or error
''' handling is added here, so any exception from LoadData reaches the caller unchanged.
''' </summary>
Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentUpdateBatchTemplateEditFormData
Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditForm.LoadData(provider, recordId)
End Function


''' <summary>
''' Returns a fixed catalog name. No other member of this class reads it, so loading and copying do
''' not depend on it.
''' </summary>
Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Constituent Update Batch Template Edit Form"
		End Get
	End Property

    ''' <summary>
    ''' Fixed description text, returned as the same literal on every call.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edit dataform template for Constituent Update Batch Template."
        End Get
    End Property

    ''' <summary>
    ''' Reports the record type as the literal "Constituent". Nothing in this class checks recordId
    ''' against it.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Constituent"
		End Get
	End Property

End Class

End Namespace
