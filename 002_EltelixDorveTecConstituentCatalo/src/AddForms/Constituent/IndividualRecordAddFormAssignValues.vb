' Workflow activity that reads values bound to its input arguments at run time and writes them
' onto an individual-record add form data object. The base class gives AssignValuesToFormData the
' activity context and the form data instance. The method then reads each argument through that
' context and assigns it to the form data field of the same name. Only arguments that were given
' an expression are read, so a field whose argument was left unbound keeps whatever value the form
' data already held.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace AddForms.Constituent
''' <summary>
''' The class cannot be inherited, and its type argument fixes the form data type, so the fd
''' parameter of AssignValuesToFormData is always an IndividualRecordAddFormData.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualRecordAddForm (Assign Values)")>
Public NotInheritable Class IndividualRecordAddFormAssignValues
    Inherits FormDataAssignValues(Of WebApiClient.AddForms.Constituent.IndividualRecordAddFormData)

	''' <summary>
	''' Each property is an input argument that matches one form data field by name and type. An
	''' argument declared here is read only if AssignValuesToFormData has a matching guarded line,
	''' so a new field needs both a property and an assignment.
	''' </summary>
	Public Property LASTNAME As InArgument(Of String)
	Public Property FIRSTNAME As InArgument(Of String)
	Public Property MIDDLENAME As InArgument(Of String)
	Public Property MAIDENNAME As InArgument(Of String)
	Public Property NICKNAME As InArgument(Of String)
	''' <summary>
	''' Code ID fields use Guid?, so a bound expression that evaluates to Nothing writes Nothing
	''' into the form data instead of leaving the earlier value.
	''' </summary>
	Public Property MARITALSTATUSCODEID As InArgument(Of Guid?)
	Public Property TITLECODEID As InArgument(Of Guid?)
	Public Property TITLE2CODEID As InArgument(Of Guid?)
	Public Property SUFFIXCODEID As InArgument(Of Guid?)
	Public Property SUFFIX2CODEID As InArgument(Of Guid?)
	''' <summary>
	''' The gender argument uses the enumeration nested in the form data type, so its value is
	''' assigned with no conversion.
	''' </summary>
	Public Property GENDERCODE As InArgument(Of WebApiClient.AddForms.Constituent.IndividualRecordAddFormData.GENDERCODEVALUES)
	Public Property BIRTHDATE As InArgument(Of FuzzyDate)
	''' <summary>
	''' The picture arguments are byte arrays. An unbound argument leaves the existing picture data
	''' alone, while a bound expression that yields Nothing clears the field.
	''' </summary>
	Public Property PICTURE As InArgument(Of Byte())
	Public Property PICTURETHUMBNAIL As InArgument(Of Byte())
	Public Property WEBADDRESS As InArgument(Of String)
	Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of Guid?)
	Public Property ADDRESS_COUNTRYID As InArgument(Of Guid?)
	Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
	Public Property ADDRESS_CITY As InArgument(Of String)
	Public Property ADDRESS_STATEID As InArgument(Of Guid?)
	Public Property ADDRESS_POSTCODE As InArgument(Of String)
	''' <summary>
	''' Boolean? flags carry three states: True, False, or Nothing when the bound expression yields
	''' Nothing. An unbound flag is not the same as a bound flag that evaluates to Nothing.
	''' </summary>
	Public Property ADDRESS_DONOTMAIL As InArgument(Of Boolean?)
	Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Guid?)
	Public Property PHONE_PHONETYPECODEID As InArgument(Of Guid?)
	Public Property PHONE_NUMBER As InArgument(Of String)
	Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
	Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
	Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Boolean?)
	Public Property JOBTITLE As InArgument(Of String)
	Public Property OMITFROMVALIDATION As InArgument(Of Boolean?)
	Public Property DPC As InArgument(Of String)
	Public Property CART As InArgument(Of String)
	Public Property LOT As InArgument(Of String)
	Public Property COUNTYCODEID As InArgument(Of Guid?)
	Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)
	Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Date?)
	Public Property VALIDATIONMESSAGE As InArgument(Of String)
	Public Property CERTIFICATIONDATA As InArgument(Of Integer?)
	Public Property SKIP_ADDING_SITES As InArgument(Of Boolean?)
	Public Property INFOSOURCECODEID As InArgument(Of Guid?)

	''' <summary>
	''' The guard tests the argument's Expression rather than its value, which separates "not set"
	''' from "set to Nothing". For example, if FIRSTNAME is bound to an expression returning
	''' Nothing, fd.FIRSTNAME becomes Nothing. If FIRSTNAME is unbound, fd.FIRSTNAME keeps its prior
	''' value.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As WebApiClient.AddForms.Constituent.IndividualRecordAddFormData)
		' Each line stands alone and touches one field. Their order only decides the order in
		' which bound expressions are evaluated against the context.
		If Me.LASTNAME.Expression IsNot Nothing Then fd.LASTNAME = Me.LASTNAME.Get(context)
		If Me.FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
		If Me.MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
		If Me.MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
		If Me.NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = Me.NICKNAME.Get(context)
		If Me.MARITALSTATUSCODEID.Expression IsNot Nothing Then fd.MARITALSTATUSCODEID = Me.MARITALSTATUSCODEID.Get(context)
		If Me.TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = Me.TITLECODEID.Get(context)
		If Me.TITLE2CODEID.Expression IsNot Nothing Then fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
		If Me.SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
		If Me.SUFFIX2CODEID.Expression IsNot Nothing Then fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
		If Me.GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = Me.GENDERCODE.Get(context)
		' BIRTHDATE is passed through as the FuzzyDate the expression returns, with no conversion
		' or checking here.
		If Me.BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
		If Me.PICTURE.Expression IsNot Nothing Then fd.PICTURE = Me.PICTURE.Get(context)
		If Me.PICTURETHUMBNAIL.Expression IsNot Nothing Then fd.PICTURETHUMBNAIL = Me.PICTURETHUMBNAIL.Get(context)
		If Me.WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
		If Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
		If Me.ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
		If Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
		If Me.ADDRESS_CITY.Expression IsNot Nothing Then fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
		If Me.ADDRESS_STATEID.Expression IsNot Nothing Then fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
		If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
		' The do-not-mail flag and its reason code are assigned independently. Binding one without
		' the other changes only that one field.
		If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
		If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
		If Me.PHONE_PHONETYPECODEID.Expression IsNot Nothing Then fd.PHONE_PHONETYPECODEID = Me.PHONE_PHONETYPECODEID.Get(context)
		If Me.PHONE_NUMBER.Expression IsNot Nothing Then fd.PHONE_NUMBER = Me.PHONE_NUMBER.Get(context)
		If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
		If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
		If Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
		If Me.JOBTITLE.Expression IsNot Nothing Then fd.JOBTITLE = Me.JOBTITLE.Get(context)
		If Me.OMITFROMVALIDATION.Expression IsNot Nothing Then fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
		If Me.DPC.Expression IsNot Nothing Then fd.DPC = Me.DPC.Get(context)
		If Me.CART.Expression IsNot Nothing Then fd.CART = Me.CART.Get(context)
		If Me.LOT.Expression IsNot Nothing Then fd.LOT = Me.LOT.Get(context)
		If Me.COUNTYCODEID.Expression IsNot Nothing Then fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
		If Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
		' The nullable date is assigned as returned. A bound expression that yields Nothing clears
		' any date already on the form data.
		If Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
		If Me.VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
		If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
		If Me.SKIP_ADDING_SITES.Expression IsNot Nothing Then fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
		' This is the last guarded assignment. Any argument added to the class needs a line of the
		' same pattern here, or its bound value never reaches the form data.
		If Me.INFOSOURCECODEID.Expression IsNot Nothing Then fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
	End Sub

End Class
End Namespace
