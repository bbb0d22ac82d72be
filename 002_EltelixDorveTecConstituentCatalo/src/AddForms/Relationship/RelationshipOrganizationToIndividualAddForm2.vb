' Wraps the organization-to-individual relationship add form as a workflow activity, where each
' form field is an optional InArgument that a workflow author may bind. AssignValuesToFormData
' copies every bound argument into the form data object and leaves the fields of unbound arguments
' untouched. ExecuteDataFormLoad gets its form data object by handing the provider and context
' record ID to the web API client's LoadData. The four CatalogSpec properties return fixed strings
' that describe the form, its record type and its context record type. The class attributes point
' to a toolbox icon resource and to AddFormDesigner for use in a designer.
Imports System.ComponentModel
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Relationship

	''' <summary>
	''' This form is used to add an organization to individual relationship record.
	''' </summary>
	<GeneratedCode("SyneTro", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToIndividualAddForm2")>
	<Designer(GetType(AddFormDesigner))>
	Public NotInheritable Class RelationshipOrganizationToIndividualAddForm2
		Inherits AddForm(Of RelationshipOrganizationToIndividualAddForm2Data)

		'/// <summary>
		'/// Reciprocal Constituent ID
		'/// </summary>
		Public Property RECIPROCALCONSTITUENTID As InArgument(Of Guid?)

		'/// <summary>
		'/// Reciprocal Relationship
		'/// </summary>
		Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Relationship
		'/// </summary>
		Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Reports as
		'/// </summary>
		Public Property ISCONTACT As InArgument(Of Boolean?)

		'/// <summary>
		'/// Primary contact
		'/// </summary>
		Public Property ISPRIMARYCONTACT As InArgument(Of Boolean?)

		'/// <summary>
		'/// Reports As Category
		'/// </summary>
		Public Property CONTACTTYPECODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Job start date
		'/// </summary>
		Public Property RELATIONSHIPSTARTDATE As InArgument(Of Date?)

		'/// <summary>
		'/// Job end date
		'/// </summary>
		Public Property RELATIONSHIPENDDATE As InArgument(Of Date?)

		'/// <summary>
		'/// Job position
		'/// </summary>
		Public Property POSITION As InArgument(Of String)

		'/// <summary>
		'/// Primary Business
		'/// </summary>
		Public Property ISPRIMARYBUSINESS As InArgument(Of Boolean?)

		'/// <summary>
		'/// Matching Gift Relationship
		'/// </summary>
		Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Boolean?)

		'/// <summary>
		'/// Add address to individual
		'/// </summary>
		Public Property ADDADDRESS As InArgument(Of Boolean?)

		'/// <summary>
		'/// Address type
		'/// </summary>
		Public Property ADDRESSTYPECODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Address block
		'/// </summary>
		Public Property ADDRESSBLOCK As InArgument(Of String)

		'/// <summary>
		'/// City
		'/// </summary>
		Public Property CITY As InArgument(Of String)

		'/// <summary>
		'/// State
		'/// </summary>
		Public Property STATEID As InArgument(Of Guid?)

		'/// <summary>
		'/// ZIP
		'/// </summary>
		Public Property POSTCODE As InArgument(Of String)

		'/// <summary>
		'/// Country
		'/// </summary>
		Public Property COUNTRYID As InArgument(Of Guid?)

		'/// <summary>
		'/// Do not mail
		'/// </summary>
		Public Property DONOTMAIL As InArgument(Of Boolean?)

		'/// <summary>
		'/// CART
		'/// </summary>
		Public Property CART As InArgument(Of String)

		'/// <summary>
		'/// LOT
		'/// </summary>
		Public Property LOT As InArgument(Of String)

		'/// <summary>
		'/// DPC
		'/// </summary>
		Public Property DPC As InArgument(Of String)

		'/// <summary>
		'/// Starts
		'/// </summary>
		Public Property STARTDATE As InArgument(Of MonthDay)

		'/// <summary>
		'/// Ends
		'/// </summary>
		Public Property ENDDATE As InArgument(Of MonthDay)

		'/// <summary>
		'/// Primary
		'/// </summary>
		Public Property PRIMARY As InArgument(Of Boolean?)

		'/// <summary>
		'/// Change matching spouse's address to primary address
		'/// </summary>
		Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Boolean?)

		'/// <summary>
		'/// Omit from validation
		'/// </summary>
		Public Property OMITFROMVALIDATION As InArgument(Of Boolean?)

		'/// <summary>
		'/// County
		'/// </summary>
		Public Property COUNTYCODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Congressional district
		'/// </summary>
		Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// State house district
		'/// </summary>
		Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// State senate district
		'/// </summary>
		Public Property STATESENATEDISTRICTCODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Local precinct
		'/// </summary>
		Public Property LOCALPRECINCTCODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Address information source code ID
		'/// </summary>
		Public Property INFOSOURCECODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Region
		'/// </summary>
		Public Property REGIONCODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Last validation attempt date
		'/// </summary>
		Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Date?)

		'/// <summary>
		'/// Validation message
		'/// </summary>
		Public Property VALIDATIONMESSAGE As InArgument(Of String)

		'/// <summary>
		'/// Certification data
		'/// </summary>
		Public Property CERTIFICATIONDATA As InArgument(Of Integer?)

		'/// <summary>
		'/// Do not mail reason
		'/// </summary>
		Public Property DONOTMAILREASONCODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Job classification
		'/// </summary>
		Public Property JOBCATEGORYCODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Career level
		'/// </summary>
		Public Property CAREERLEVELCODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Replace an existing relationship
		'/// </summary>
		Public Property REPLACERELATIONSHIP As InArgument(Of Boolean?)

		'/// <summary>
		'/// Replacement relationship
		'/// </summary>
		Public Property REPLACEMENTRELATIONSHIPID As InArgument(Of Guid?)

		'/// <summary>
		'/// Info source comments
		'/// </summary>
		Public Property INFOSOURCECOMMENTS As InArgument(Of String)

		'/// <summary>
		'/// Comments
		'/// </summary>
		Public Property COMMENTS As InArgument(Of String)

		'/// <summary>
		'/// Job schedule
		'/// </summary>
		Public Property JOBSCHEDULECODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Job department
		'/// </summary>
		Public Property JOBDEPARTMENT As InArgument(Of String)

		'/// <summary>
		'/// Job division
		'/// </summary>
		Public Property JOBDIVISION As InArgument(Of String)

		'/// <summary>
		'/// Job responsibilities
		'/// </summary>
		Public Property JOBRESPONSIBILITY As InArgument(Of String)

		'/// <summary>
		'/// Is private record
		'/// </summary>
		Public Property ISPRIVATERECORD As InArgument(Of Boolean?)

		'/// <summary>
		'/// Add phone
		'/// </summary>
		Public Property ADDPHONE As InArgument(Of Boolean?)

		'/// <summary>
		'/// Type
		'/// </summary>
		Public Property PHONETYPECODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Number
		'/// </summary>
		Public Property NUMBER As InArgument(Of String)

		'/// <summary>
		'/// Country
		'/// </summary>
		Public Property PHONECOUNTRYID As InArgument(Of Guid?)

		'/// <summary>
		'/// Hours2
		'/// </summary>
		Public Property PHONESTARTTIME As InArgument(Of HourMinute)

		'/// <summary>
		'/// Ending2
		'/// </summary>
		Public Property PHONEENDTIME As InArgument(Of HourMinute)

		'/// <summary>
		'/// Starts2
		'/// </summary>
		Public Property PHONESTARTDATE As InArgument(Of Date?)

		'/// <summary>
		'/// Primary
		'/// </summary>
		Public Property PHONEPRIMARY As InArgument(Of Boolean?)

		'/// <summary>
		'/// Do not call
		'/// </summary>
		Public Property DONOTCALL As InArgument(Of Boolean?)

		'/// <summary>
		'/// Do not call reason
		'/// </summary>
		Public Property DONOTCALLREASONCODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Is confidential
		'/// </summary>
		Public Property PHONEISCONFIDENTIAL As InArgument(Of Boolean?)

		'/// <summary>
		'/// Info source
		'/// </summary>
		Public Property PHONEINFOSOURCECODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Info source comments
		'/// </summary>
		Public Property PHONEINFOSOURCECOMMENTS As InArgument(Of String)

		'/// <summary>
		'/// Add email
		'/// </summary>
		Public Property ADDEMAILADDRESS As InArgument(Of Boolean?)

		'/// <summary>
		'/// Type
		'/// </summary>
		Public Property EMAILADDRESSTYPECODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Email address
		'/// </summary>
		Public Property EMAILADDRESS As InArgument(Of String)

		'/// <summary>
		'/// Primary
		'/// </summary>
		Public Property EMAILADDRESSPRIMARY As InArgument(Of Boolean?)

		'/// <summary>
		'/// Do not email
		'/// </summary>
		Public Property DONOTEMAIL As InArgument(Of Boolean?)

		'/// <summary>
		'/// Info source
		'/// </summary>
		Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Info source comments
		'/// </summary>
		Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of String)

		'/// <summary>
		'/// Primary soft credit relationship exists
		'/// </summary>
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)

		'/// <summary>
		'/// Primary soft credit match factor
		'/// </summary>
		Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

		'/// <summary>
		'/// Reciprocal soft credit relationship exists
		'/// </summary>
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)

		'/// <summary>
		'/// Reciprocal soft credit match factor
		'/// </summary>
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

		'/// <summary>
		'/// Primary recognition type
		'/// </summary>
		Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)

		'/// <summary>
		'/// Reciprocal recognition type
		'/// </summary>
		Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)

		''' <summary>
		''' Overrides the AddForm hook that fills fd from this activity's arguments. It mutates fd
		''' in place and returns nothing, handling one guard-and-copy block per property. A property
		''' added to the class reaches fd only if a matching block is added here. Each block writes
		''' a distinct field and none reads another, so the order of the blocks does not change the
		''' result.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipOrganizationToIndividualAddForm2Data)
			' Expression is Nothing when no expression is bound to the argument. Testing the
			' binding rather than the evaluated value separates "not set" from "set to Nothing",
			' so an unbound argument keeps whatever fd already held.
			If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
				' Get evaluates the bound expression in this activity context. If the expression
				' yields Nothing, Nothing is written, which overwrites any earlier value. For
				' example, a binding that returns Nothing clears fd.RECIPROCALCONSTITUENTID, while
				' no binding leaves it as it was.
				fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
			End If

			If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
			End If

			' The relationship type and the reciprocal type are separate arguments, and setting
			' one here never fills in the other.
			If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
			End If

			' Boolean? carries three states. A bound True, False or Nothing is copied as is, and
			' an unbound argument contributes nothing.
			If ISCONTACT.Expression IsNot Nothing Then
				fd.ISCONTACT = ISCONTACT.Get(context)
			End If

			' The primary-contact flag is copied even when ISCONTACT is unbound or False, because
			' no block here checks one flag against another.
			If ISPRIMARYCONTACT.Expression IsNot Nothing Then
				fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
			End If

			If CONTACTTYPECODEID.Expression IsNot Nothing Then
				fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
			End If

			' The start and end dates are copied independently. Any ordering between them is left
			' to whatever later consumes fd.
			If RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then
				fd.RELATIONSHIPSTARTDATE = RELATIONSHIPSTARTDATE.Get(context)
			End If

			If RELATIONSHIPENDDATE.Expression IsNot Nothing Then
				fd.RELATIONSHIPENDDATE = RELATIONSHIPENDDATE.Get(context)
			End If

			' A bound string is passed through unchanged, so an empty string and Nothing reach fd
			' as different values.
			If POSITION.Expression IsNot Nothing Then
				fd.POSITION = POSITION.Get(context)
			End If

			If ISPRIMARYBUSINESS.Expression IsNot Nothing Then
				fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
			End If

			If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then
				fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
			End If

			' This flag does not gate the address blocks that follow. Those fields are copied
			' whenever they are bound, whether ADDADDRESS is True, False or unbound.
			If ADDADDRESS.Expression IsNot Nothing Then
				fd.ADDADDRESS = ADDADDRESS.Get(context)
			End If

			If ADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
			End If

			If ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
			End If

			If CITY.Expression IsNot Nothing Then
				fd.CITY = CITY.Get(context)
			End If

			' The state and country are separate Guid? arguments, and no block here checks that
			' the state matches the country.
			If STATEID.Expression IsNot Nothing Then
				fd.STATEID = STATEID.Get(context)
			End If

			If POSTCODE.Expression IsNot Nothing Then
				fd.POSTCODE = POSTCODE.Get(context)
			End If

			If COUNTRYID.Expression IsNot Nothing Then
				fd.COUNTRYID = COUNTRYID.Get(context)
			End If

			If DONOTMAIL.Expression IsNot Nothing Then
				fd.DONOTMAIL = DONOTMAIL.Get(context)
			End If

			If CART.Expression IsNot Nothing Then
				fd.CART = CART.Get(context)
			End If

			If LOT.Expression IsNot Nothing Then
				fd.LOT = LOT.Get(context)
			End If

			If DPC.Expression IsNot Nothing Then
				fd.DPC = DPC.Get(context)
			End If

			' The MonthDay start and end values are copied exactly as the bindings produce them,
			' with no comparison between the two.
			If STARTDATE.Expression IsNot Nothing Then
				fd.STARTDATE = STARTDATE.Get(context)
			End If

			If ENDDATE.Expression IsNot Nothing Then
				fd.ENDDATE = ENDDATE.Get(context)
			End If

			If PRIMARY.Expression IsNot Nothing Then
				fd.PRIMARY = PRIMARY.Get(context)
			End If

			' This flag is copied like the others. Acting on it is left to the code that receives
			' fd.
			If UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then
				fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
			End If

			' Omit-from-validation and the validation fields below it are all plain inputs here.
			' This method performs no validation itself.
			If OMITFROMVALIDATION.Expression IsNot Nothing Then
				fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
			End If

			If COUNTYCODEID.Expression IsNot Nothing Then
				fd.COUNTYCODEID = COUNTYCODEID.Get(context)
			End If

			If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
				fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
			End If

			If STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
			End If

			If STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
			End If

			If LOCALPRECINCTCODEID.Expression IsNot Nothing Then
				fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
			End If

			If INFOSOURCECODEID.Expression IsNot Nothing Then
				fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
			End If

			If REGIONCODEID.Expression IsNot Nothing Then
				fd.REGIONCODEID = REGIONCODEID.Get(context)
			End If

			' The last validation attempt date is taken from the binding rather than from the
			' clock, so an unbound argument leaves fd's date unchanged.
			If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
				fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
			End If

			If VALIDATIONMESSAGE.Expression IsNot Nothing Then
				fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
			End If

			' CERTIFICATIONDATA is Integer?, so a bound Nothing and a bound 0 reach fd as
			' different values.
			If CERTIFICATIONDATA.Expression IsNot Nothing Then
				fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
			End If

			If DONOTMAILREASONCODEID.Expression IsNot Nothing Then
				fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
			End If

			If JOBCATEGORYCODEID.Expression IsNot Nothing Then
				fd.JOBCATEGORYCODEID = JOBCATEGORYCODEID.Get(context)
			End If

			If CAREERLEVELCODEID.Expression IsNot Nothing Then
				fd.CAREERLEVELCODEID = CAREERLEVELCODEID.Get(context)
			End If

			' The replace flag and the replacement relationship ID are copied independently. A
			' bound ID is written even when the flag is False or unbound.
			If REPLACERELATIONSHIP.Expression IsNot Nothing Then
				fd.REPLACERELATIONSHIP = REPLACERELATIONSHIP.Get(context)
			End If

			If REPLACEMENTRELATIONSHIPID.Expression IsNot Nothing Then
				fd.REPLACEMENTRELATIONSHIPID = REPLACEMENTRELATIONSHIPID.Get(context)
			End If

			' These relationship info-source comments are separate from the phone and email
			' info-source comments copied further down, and each has its own argument.
			If INFOSOURCECOMMENTS.Expression IsNot Nothing Then
				fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
			End If

			If COMMENTS.Expression IsNot Nothing Then
				fd.COMMENTS = COMMENTS.Get(context)
			End If

			If JOBSCHEDULECODEID.Expression IsNot Nothing Then
				fd.JOBSCHEDULECODEID = JOBSCHEDULECODEID.Get(context)
			End If

			If JOBDEPARTMENT.Expression IsNot Nothing Then
				fd.JOBDEPARTMENT = JOBDEPARTMENT.Get(context)
			End If

			If JOBDIVISION.Expression IsNot Nothing Then
				fd.JOBDIVISION = JOBDIVISION.Get(context)
			End If

			If JOBRESPONSIBILITY.Expression IsNot Nothing Then
				fd.JOBRESPONSIBILITY = JOBRESPONSIBILITY.Get(context)
			End If

			If ISPRIVATERECORD.Expression IsNot Nothing Then
				fd.ISPRIVATERECORD = ISPRIVATERECORD.Get(context)
			End If

			' As with ADDADDRESS, this flag does not gate the phone blocks that follow. Each of
			' them is copied whenever it is bound.
			If ADDPHONE.Expression IsNot Nothing Then
				fd.ADDPHONE = ADDPHONE.Get(context)
			End If

			If PHONETYPECODEID.Expression IsNot Nothing Then
				fd.PHONETYPECODEID = PHONETYPECODEID.Get(context)
			End If

			If NUMBER.Expression IsNot Nothing Then
				fd.NUMBER = NUMBER.Get(context)
			End If

			' The phone country is its own argument, distinct from COUNTRYID above, so binding one
			' never fills the other.
			If PHONECOUNTRYID.Expression IsNot Nothing Then
				fd.PHONECOUNTRYID = PHONECOUNTRYID.Get(context)
			End If

			' The HourMinute start and end times are copied without being compared to each other.
			If PHONESTARTTIME.Expression IsNot Nothing Then
				fd.PHONESTARTTIME = PHONESTARTTIME.Get(context)
			End If

			If PHONEENDTIME.Expression IsNot Nothing Then
				fd.PHONEENDTIME = PHONEENDTIME.Get(context)
			End If

			If PHONESTARTDATE.Expression IsNot Nothing Then
				fd.PHONESTARTDATE = PHONESTARTDATE.Get(context)
			End If

			If PHONEPRIMARY.Expression IsNot Nothing Then
				fd.PHONEPRIMARY = PHONEPRIMARY.Get(context)
			End If

			' The do-not-call flag and its reason code are copied independently. A reason can be
			' written while DONOTCALL is False or unbound.
			If DONOTCALL.Expression IsNot Nothing Then
				fd.DONOTCALL = DONOTCALL.Get(context)
			End If

			If DONOTCALLREASONCODEID.Expression IsNot Nothing Then
				fd.DONOTCALLREASONCODEID = DONOTCALLREASONCODEID.Get(context)
			End If

			If PHONEISCONFIDENTIAL.Expression IsNot Nothing Then
				fd.PHONEISCONFIDENTIAL = PHONEISCONFIDENTIAL.Get(context)
			End If

			If PHONEINFOSOURCECODEID.Expression IsNot Nothing Then
				fd.PHONEINFOSOURCECODEID = PHONEINFOSOURCECODEID.Get(context)
			End If

			If PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing Then
				fd.PHONEINFOSOURCECOMMENTS = PHONEINFOSOURCECOMMENTS.Get(context)
			End If

			' The email flag does not gate the email blocks that follow, in the same way the
			' address and phone flags do not gate theirs.
			If ADDEMAILADDRESS.Expression IsNot Nothing Then
				fd.ADDEMAILADDRESS = ADDEMAILADDRESS.Get(context)
			End If

			If EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
			End If

			If EMAILADDRESS.Expression IsNot Nothing Then
				fd.EMAILADDRESS = EMAILADDRESS.Get(context)
			End If

			' Each primary flag is a separate argument: PRIMARY for the address, PHONEPRIMARY for
			' the phone and EMAILADDRESSPRIMARY for the email. Binding one leaves the others
			' unset.
			If EMAILADDRESSPRIMARY.Expression IsNot Nothing Then
				fd.EMAILADDRESSPRIMARY = EMAILADDRESSPRIMARY.Get(context)
			End If

			If DONOTEMAIL.Expression IsNot Nothing Then
				fd.DONOTEMAIL = DONOTEMAIL.Get(context)
			End If

			If EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing Then
				fd.EMAILADDRESSINFOSOURCECODEID = EMAILADDRESSINFOSOURCECODEID.Get(context)
			End If

			If EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing Then
				fd.EMAILADDRESSINFOSOURCECOMMENTS = EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
			End If

			' The soft-credit "exists" flags are Boolean?, while the match factors below are
			' non-nullable.
			If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
				fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If

			' PRIMARYSOFTCREDITMATCHFACTOR is a plain Decimal, so a bound expression always yields
			' a number and always overwrites fd's value. Leaving the argument unbound is the only
			' way to keep the earlier factor.
			If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
				fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			End If

			If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
				fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If

			' The same non-nullable rule applies to the reciprocal factor. A binding that
			' evaluates to Decimal's default writes 0 rather than clearing the field.
			If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
				fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			End If

			If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
			End If

			' The recognition type codes are the last of the blocks. A new argument can go
			' anywhere in this sequence, because no block depends on another.
			If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
				fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			End If
		End Sub

		''' <summary>
		''' Supplies the form data for the add form, using the web service provider and the context
		''' record ID passed in. It returns whatever LoadData produces, without checking or changing
		''' it.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As RelationshipOrganizationToIndividualAddForm2Data
			' The fully qualified Global path is needed because the web API client class has the
			' same name as this activity class. An unqualified name inside this class would
			' resolve to the class itself.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddForm2.LoadData(provider, contextRecordId)
		End Function

		''' <summary>
		''' Returns a fixed name on every read, and the value does not depend on any argument or on
		''' the context.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' The name matches the class name spelled out with spaces, which keeps the spec
				' name and the activity class easy to line up.
				Return "Relationship Organization to Individual Add Form 2"
			End Get
		End Property

		''' <summary>
		''' Returns the same text as the class summary.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add an organization to individual relationship record."
			End Get
		End Property

		''' <summary>
		''' Returns the record type the form adds, which is fixed as "Relationship".
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Relationship"
			End Get
		End Property

		''' <summary>
		''' Returns the context record type, which is fixed as "Constituent". It is distinct from
		''' the record type above, since the form adds a relationship in the context of a
		''' constituent.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' Changing this string changes the value reported for the form's context record
				' type. It does not affect the contextRecordId that is passed to
				' ExecuteDataFormLoad.
				Return "Constituent"
			End Get
		End Property

	End Class

End Namespace
