' Wraps the constituent-update batch-row commit edit form as a Windows Workflow Foundation
' activity, so a workflow can fill the form's fields through bound arguments. Each field of
' ConstituentUpdateBatchRowCommitEditFormData has a matching InArgument property here.
' AssignValuesToFormData evaluates only the arguments that have an expression bound, in the
' current activity context, and writes their values into a form data object. ExecuteDataFormLoad
' gets the form data for a record ID by passing the provider and ID to the web API client's
' LoadData. Both protected overrides are reached through the EditForm base type rather than called
' in this file, and the three CatalogSpec properties return fixed descriptive text.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent

Namespace EditForms.Constituent
	
	''' <summary>
	''' Creates a record for creating and/or editing a Constituent.
	''' </summary>
	<System.ComponentModel.Designer(GetType(EditFormDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchRowCommitEditForm")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentUpdateBatchRowCommitEditForm
		Inherits EditForm(Of ConstituentUpdateBatchRowCommitEditFormData)
	
		#Region "Edit Form Properties"
		''' <summary>
		''' Typed as an enum nested in the form data class, so a workflow can only bind values of
		''' that enum, and AssignValuesToFormData copies them without conversion; GENDERCODE and
		''' SPOUSE_GENDERCODE follow the same pattern with their own enums.
		''' </summary>
		Public Property CONSTITUENTTYPECODE As InArgument(Of ConstituentUpdateBatchRowCommitEditFormData.CONSTITUENTTYPECODEVALUES)
		''' <summary>
		''' FuzzyDate is used here, for DECEASEDDATE and for SPOUSE_BIRTHDATE, while GROUPSTARTDATE
		''' and BUSINESS_EMAILADDRESSSTARTDATE use Date?, so the two kinds of date argument are not
		''' interchangeable when binding.
		''' </summary>
		Public Property BIRTHDATE As InArgument(Of FuzzyDate)
		Public Property FIRSTNAME As InArgument(Of String)
		Public Property GENDERCODE As InArgument(Of ConstituentUpdateBatchRowCommitEditFormData.GENDERCODEVALUES)
		''' <summary>
		''' Nullable, so a bound expression can yield True, False or Nothing, and all three are
		''' written to the form data as they come.
		''' </summary>
		Public Property GIVESANONYMOUSLY As InArgument(Of Boolean?)
		Public Property KEYNAME As InArgument(Of String)
		Public Property LOOKUP_ID As InArgument(Of String)
		Public Property MAIDENNAME As InArgument(Of String)
		Public Property MIDDLENAME As InArgument(Of String)
		Public Property NICKNAME As InArgument(Of String)
		''' <summary>
		''' Code-table and record references travel as Guid? values; this class never checks that a
		''' bound Guid exists, it only passes it on.
		''' </summary>
		Public Property SUFFIXCODEID As InArgument(Of Guid?)
		Public Property TITLECODEID As InArgument(Of Guid?)
		Public Property WEBADDRESS As InArgument(Of String)
		Public Property DECEASED As InArgument(Of Boolean?)
		Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
		Public Property CONSTITUENT_SITEID As InArgument(Of Guid?)
		Public Property PROSPECTMANAGERFUNDRAISERID As InArgument(Of Guid?)
		Public Property GROUPTYPEID As InArgument(Of Guid?)
		Public Property GROUPDESCRIPTION As InArgument(Of String)
		Public Property GROUPSTARTDATE As InArgument(Of Date?)
		Public Property ORG_INDUSTRYCODEID As InArgument(Of Guid?)
		''' <summary>
		''' Integer? counts, like the BUSINESS_ counts below, are copied unchanged, so this class
		''' applies no range check, negative values included.
		''' </summary>
		Public Property ORG_NUMEMPLOYEES As InArgument(Of Integer?)
		Public Property ORG_NUMSUBSIDIARIES As InArgument(Of Integer?)
		Public Property ORG_PARENTCORPID As InArgument(Of Guid?)
		Public Property MARITALSTATUSCODEID As InArgument(Of Guid?)
		''' <summary>
		''' The SPOUSE_ group runs through SPOUSE_RECIPROCALTYPECODEID, and more SPOUSE_ arguments
		''' follow further down; each is independent, and binding one does not require binding any
		''' other.
		''' </summary>
		Public Property SPOUSE_ID As InArgument(Of Guid?)
		Public Property SPOUSE_TITLECODEID As InArgument(Of Guid?)
		Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
		Public Property SPOUSE_NICKNAME As InArgument(Of String)
		Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
		Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
		Public Property SPOUSE_LASTNAME As InArgument(Of String)
		Public Property SPOUSE_SUFFIXCODEID As InArgument(Of Guid?)
		Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
		Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentUpdateBatchRowCommitEditFormData.SPOUSE_GENDERCODEVALUES)
		Public Property SPOUSE_LOOKUPID As InArgument(Of String)
		Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
		Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of Guid?)
		''' <summary>
		''' The BUSINESS_ group holds the business record's identity, address, email, phone and
		''' relationship fields; as with the spouse fields, each argument is copied on its own.
		''' </summary>
		Public Property BUSINESS_ID As InArgument(Of Guid?)
		Public Property BUSINESS_ADDRESSBLOCK As InArgument(Of String)
		Public Property BUSINESS_ADDRESSTYPECODEID As InArgument(Of Guid?)
		Public Property BUSINESS_CART As InArgument(Of String)
		Public Property BUSINESS_CITY As InArgument(Of String)
		Public Property BUSINESS_COUNTRYID As InArgument(Of Guid?)
		Public Property BUSINESS_DONOTMAIL As InArgument(Of Boolean?)
		Public Property BUSINESS_DONOTMAILREASONCODEID As InArgument(Of Guid?)
		Public Property BUSINESS_DPC As InArgument(Of String)
		Public Property BUSINESS_EMAILADDRESS As InArgument(Of String)
		Public Property BUSINESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
		Public Property BUSINESS_INDUSTRYCODEID As InArgument(Of Guid?)
		Public Property BUSINESS_LOOKUPID As InArgument(Of String)
		Public Property BUSINESS_LOT As InArgument(Of String)
		Public Property BUSINESS_NAME As InArgument(Of String)
		Public Property BUSINESS_NUMEMPLOYEES As InArgument(Of Integer?)
		Public Property BUSINESS_NUMSUBSIDIARIES As InArgument(Of Integer?)
		Public Property BUSINESS_PARENTCORPID As InArgument(Of Guid?)
		Public Property BUSINESS_PHONENUMBER As InArgument(Of String)
		Public Property BUSINESS_PHONE_COUNTRYID As InArgument(Of Guid?)
		Public Property BUSINESS_PHONETYPECODEID As InArgument(Of Guid?)
		Public Property BUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
		Public Property BUSINESS_RECIPROCALTYPECODEID As InArgument(Of Guid?)
		Public Property BUSINESS_STATEID As InArgument(Of Guid?)
		Public Property BUSINESS_WEBADDRESS As InArgument(Of String)
		Public Property BUSINESS_POSTCODE As InArgument(Of String)
		''' <summary>
		''' Copied like every other argument; nothing in this class acts on its value.
		''' </summary>
		Public Property VALIDATEONLY As InArgument(Of Boolean?)
		''' <summary>
		''' The four SIMPLELIST arguments are separate from SPOUSE_RELATIONSHIPTYPECODEID and its
		''' siblings, and this class does not keep each pair in step, so a workflow may bind either,
		''' both or neither of a pair.
		''' </summary>
		Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of Guid?)
		Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of Guid?)
		Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of Guid?)
		Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of Guid?)
		Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
		''' <summary>
		''' Unlike the Boolean? and Guid? arguments, the Decimal match factors cannot carry Nothing,
		''' so binding one always writes a number (0 if the expression yields the default); leaving
		''' it unbound leaves the form data's value untouched.
		''' </summary>
		Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
		Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)
		Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)
		Public Property BUSINESS_EMAILADDRESSSTARTDATE As InArgument(Of Date?)
		Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
		Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
		Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)
		Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)
		''' <summary>
		''' BATCHOWNERID and BATCHROWID identify the batch context; like all other arguments, they
		''' are only copied when bound.
		''' </summary>
		Public Property BATCHOWNERID As InArgument(Of Guid?)
		Public Property BATCHROWID As InArgument(Of Guid?)
		''' <summary>
		''' A separate argument from SPOUSE_LOOKUPID; each is copied to its own form data field.
		''' </summary>
		Public Property SPOUSE_IMPORTLOOKUPID As InArgument(Of String)
		#End Region

		''' <summary>
		''' Assigns the activity properties to an EditFormData object.
		''' </summary>
		''' <param name="context">CodeActivityContext for the Activity.</param>
		''' <param name="fd">EditFormData for the Activity to use.</param>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentUpdateBatchRowCommitEditFormData)
			' Every line follows the same rule: an argument with no bound expression is skipped,
			' so the matching fd field keeps the value it already had, while a bound argument is
			' evaluated with Get(context) and overwrites it, even if the result is Nothing. For
			' example, with FIRSTNAME unbound and KEYNAME bound to Nothing, fd.FIRSTNAME is left
			' as it was and fd.KEYNAME becomes Nothing. Each line reads only its own argument, so
			' the order of lines has no effect on the values this method writes; a new field needs
			' both a property above and a line here.
			If Me.CONSTITUENTTYPECODE.Expression IsNot Nothing Then fd.CONSTITUENTTYPECODE = CONSTITUENTTYPECODE.Get(context)
			If Me.BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
			If Me.FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
			If Me.GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
			If Me.GIVESANONYMOUSLY.Expression IsNot Nothing Then fd.GIVESANONYMOUSLY = GIVESANONYMOUSLY.Get(context)
			If Me.KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = KEYNAME.Get(context)
			If Me.LOOKUP_ID.Expression IsNot Nothing Then fd.LOOKUP_ID = LOOKUP_ID.Get(context)
			If Me.MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
			If Me.MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
			If Me.NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = NICKNAME.Get(context)
			If Me.SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
			If Me.TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
			If Me.WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
			' DECEASED and DECEASEDDATE are copied independently, so binding one does not set or
			' clear the other.
			If Me.DECEASED.Expression IsNot Nothing Then fd.DECEASED = DECEASED.Get(context)
			If Me.DECEASEDDATE.Expression IsNot Nothing Then fd.DECEASEDDATE = DECEASEDDATE.Get(context)
			If Me.CONSTITUENT_SITEID.Expression IsNot Nothing Then fd.CONSTITUENT_SITEID = CONSTITUENT_SITEID.Get(context)
			If Me.PROSPECTMANAGERFUNDRAISERID.Expression IsNot Nothing Then fd.PROSPECTMANAGERFUNDRAISERID = PROSPECTMANAGERFUNDRAISERID.Get(context)
			If Me.GROUPTYPEID.Expression IsNot Nothing Then fd.GROUPTYPEID = GROUPTYPEID.Get(context)
			If Me.GROUPDESCRIPTION.Expression IsNot Nothing Then fd.GROUPDESCRIPTION = GROUPDESCRIPTION.Get(context)
			If Me.GROUPSTARTDATE.Expression IsNot Nothing Then fd.GROUPSTARTDATE = GROUPSTARTDATE.Get(context)
			If Me.ORG_INDUSTRYCODEID.Expression IsNot Nothing Then fd.ORG_INDUSTRYCODEID = ORG_INDUSTRYCODEID.Get(context)
			If Me.ORG_NUMEMPLOYEES.Expression IsNot Nothing Then fd.ORG_NUMEMPLOYEES = ORG_NUMEMPLOYEES.Get(context)
			If Me.ORG_NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.ORG_NUMSUBSIDIARIES = ORG_NUMSUBSIDIARIES.Get(context)
			If Me.ORG_PARENTCORPID.Expression IsNot Nothing Then fd.ORG_PARENTCORPID = ORG_PARENTCORPID.Get(context)
			If Me.MARITALSTATUSCODEID.Expression IsNot Nothing Then fd.MARITALSTATUSCODEID = MARITALSTATUSCODEID.Get(context)
			' Binding SPOUSE_ID while leaving the spouse name arguments unbound writes only the
			' ID; the name fields keep whatever fd held.
			If Me.SPOUSE_ID.Expression IsNot Nothing Then fd.SPOUSE_ID = SPOUSE_ID.Get(context)
			If Me.SPOUSE_TITLECODEID.Expression IsNot Nothing Then fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
			If Me.SPOUSE_FIRSTNAME.Expression IsNot Nothing Then fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
			If Me.SPOUSE_NICKNAME.Expression IsNot Nothing Then fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
			If Me.SPOUSE_MIDDLENAME.Expression IsNot Nothing Then fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
			If Me.SPOUSE_MAIDENNAME.Expression IsNot Nothing Then fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
			If Me.SPOUSE_LASTNAME.Expression IsNot Nothing Then fd.SPOUSE_LASTNAME = SPOUSE_LASTNAME.Get(context)
			If Me.SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
			If Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing Then fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
			If Me.SPOUSE_GENDERCODE.Expression IsNot Nothing Then fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
			If Me.SPOUSE_LOOKUPID.Expression IsNot Nothing Then fd.SPOUSE_LOOKUPID = SPOUSE_LOOKUPID.Get(context)
			If Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
			If Me.SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
			' BUSINESS_ID is handled the same way, without affecting BUSINESS_NAME or the other
			' BUSINESS_ fields.
			If Me.BUSINESS_ID.Expression IsNot Nothing Then fd.BUSINESS_ID = BUSINESS_ID.Get(context)
			If Me.BUSINESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.BUSINESS_ADDRESSBLOCK = BUSINESS_ADDRESSBLOCK.Get(context)
			If Me.BUSINESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_ADDRESSTYPECODEID = BUSINESS_ADDRESSTYPECODEID.Get(context)
			If Me.BUSINESS_CART.Expression IsNot Nothing Then fd.BUSINESS_CART = BUSINESS_CART.Get(context)
			If Me.BUSINESS_CITY.Expression IsNot Nothing Then fd.BUSINESS_CITY = BUSINESS_CITY.Get(context)
			If Me.BUSINESS_COUNTRYID.Expression IsNot Nothing Then fd.BUSINESS_COUNTRYID = BUSINESS_COUNTRYID.Get(context)
			If Me.BUSINESS_DONOTMAIL.Expression IsNot Nothing Then fd.BUSINESS_DONOTMAIL = BUSINESS_DONOTMAIL.Get(context)
			If Me.BUSINESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.BUSINESS_DONOTMAILREASONCODEID = BUSINESS_DONOTMAILREASONCODEID.Get(context)
			If Me.BUSINESS_DPC.Expression IsNot Nothing Then fd.BUSINESS_DPC = BUSINESS_DPC.Get(context)
			If Me.BUSINESS_EMAILADDRESS.Expression IsNot Nothing Then fd.BUSINESS_EMAILADDRESS = BUSINESS_EMAILADDRESS.Get(context)
			If Me.BUSINESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_EMAILADDRESSTYPECODEID = BUSINESS_EMAILADDRESSTYPECODEID.Get(context)
			If Me.BUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then fd.BUSINESS_INDUSTRYCODEID = BUSINESS_INDUSTRYCODEID.Get(context)
			If Me.BUSINESS_LOOKUPID.Expression IsNot Nothing Then fd.BUSINESS_LOOKUPID = BUSINESS_LOOKUPID.Get(context)
			If Me.BUSINESS_LOT.Expression IsNot Nothing Then fd.BUSINESS_LOT = BUSINESS_LOT.Get(context)
			If Me.BUSINESS_NAME.Expression IsNot Nothing Then fd.BUSINESS_NAME = BUSINESS_NAME.Get(context)
			If Me.BUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then fd.BUSINESS_NUMEMPLOYEES = BUSINESS_NUMEMPLOYEES.Get(context)
			If Me.BUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.BUSINESS_NUMSUBSIDIARIES = BUSINESS_NUMSUBSIDIARIES.Get(context)
			If Me.BUSINESS_PARENTCORPID.Expression IsNot Nothing Then fd.BUSINESS_PARENTCORPID = BUSINESS_PARENTCORPID.Get(context)
			If Me.BUSINESS_PHONENUMBER.Expression IsNot Nothing Then fd.BUSINESS_PHONENUMBER = BUSINESS_PHONENUMBER.Get(context)
			If Me.BUSINESS_PHONE_COUNTRYID.Expression IsNot Nothing Then fd.BUSINESS_PHONE_COUNTRYID = BUSINESS_PHONE_COUNTRYID.Get(context)
			If Me.BUSINESS_PHONETYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_PHONETYPECODEID = BUSINESS_PHONETYPECODEID.Get(context)
			If Me.BUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_RELATIONSHIPTYPECODEID = BUSINESS_RELATIONSHIPTYPECODEID.Get(context)
			If Me.BUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_RECIPROCALTYPECODEID = BUSINESS_RECIPROCALTYPECODEID.Get(context)
			If Me.BUSINESS_STATEID.Expression IsNot Nothing Then fd.BUSINESS_STATEID = BUSINESS_STATEID.Get(context)
			If Me.BUSINESS_WEBADDRESS.Expression IsNot Nothing Then fd.BUSINESS_WEBADDRESS = BUSINESS_WEBADDRESS.Get(context)
			If Me.BUSINESS_POSTCODE.Expression IsNot Nothing Then fd.BUSINESS_POSTCODE = BUSINESS_POSTCODE.Get(context)
			' Written only when bound; an unbound VALIDATEONLY leaves fd.VALIDATEONLY as it was,
			' not False.
			If Me.VALIDATEONLY.Expression IsNot Nothing Then fd.VALIDATEONLY = VALIDATEONLY.Get(context)
			' These four SIMPLELIST copies run separately from the non-SIMPLELIST relationship
			' copies above, so fd can end up with different values in the two fields of a pair.
			If Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
			If Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
			If Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
			If Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
			If Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			' The guard still applies to the non-nullable Decimal: binding an expression to 0
			' writes 0, whereas an unbound argument leaves the existing factor.
			If Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			If Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			If Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			If Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
			If Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			If Me.BUSINESS_EMAILADDRESSSTARTDATE.Expression IsNot Nothing Then fd.BUSINESS_EMAILADDRESSSTARTDATE = BUSINESS_EMAILADDRESSSTARTDATE.Get(context)
			If Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			If Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			If Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			If Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			If Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
			If Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			' The batch owner and row IDs are copied late in the method, but since no line reads
			' another field, this position carries no dependency.
			If Me.BATCHOWNERID.Expression IsNot Nothing Then fd.BATCHOWNERID = BATCHOWNERID.Get(context)
			If Me.BATCHROWID.Expression IsNot Nothing Then fd.BATCHROWID = BATCHROWID.Get(context)
			' Last copy; after this the method returns with fd changed in place, and nothing else
			' is produced.
			If Me.SPOUSE_IMPORTLOOKUPID.Expression IsNot Nothing Then fd.SPOUSE_IMPORTLOOKUPID = SPOUSE_IMPORTLOOKUPID.Get(context)
		End Sub
	
		''' <summary>
		''' Loads the data of the record being loaded for viewing/editing.
		''' </summary>
		''' <param name="context">CodeActivityContext for the Activity.</param>
		''' <param name="provider">DorveTecWebServiceProvider to communicate with the system.</param>
		''' <param name="recordId">ID of record being loaded.</param>
		''' <returns>EditFormData that reflects the record that is being loaded.</returns>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentUpdateBatchRowCommitEditFormData
			' The full Global path is needed because the web API client class has the same name as
			' this activity class, and an unqualified name here would resolve to the activity
			' itself. recordId is passed on as the same string, and whatever LoadData returns,
			' including Nothing or an exception, reaches the caller unchanged.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchRowCommitEditForm.LoadData(provider, recordId)
		End Function
		
		''' <summary>
		''' Returns the same constant for every instance, independent of arguments or context.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' Kept as a literal so renaming the class does not change the reported spec name.
				Return "Constituent Update Batch Row Commit Edit Form"
			End Get
		End Property

		''' <summary>
		''' Constant, like the other CatalogSpec properties, with no lookup or formatting.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				' The text is returned exactly as written, spacing included.
				Return "Edits a constituent record in the system from a given batch. "
			End Get
		End Property

		''' <summary>
		''' Gives the record type the form works on, as a fixed string.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				' A literal, so changing the form's record type means editing this value by hand.
				Return "Constituent"
			End Get
		End Property
	End Class
End Namespace
