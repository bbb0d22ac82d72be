' Copies values from a workflow activity's input arguments onto a
' RelationshipOrganizationToIndividualEditForm3Data object, so a workflow can set fields of this
' relationship edit form. The class exposes one InArgument per form member, grouped roughly as
' relationship, contact, address, phone, email, and soft credit and recognition data.
' AssignValuesToFormData receives the form data object and the activity context from its caller.
' It walks the arguments in declaration order and copies each bound one onto the like-named
' member. Arguments with no expression leave that member's current value alone, so an activity can
' change a few fields and keep the rest as loaded.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.Windows.Markup
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebApi.Models
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship
	''' <summary>
	''' The toolbox attribute names an embedded icon resource and the caption shown for this
	''' activity in the designer toolbox. Binding the generic base to this form's data type gives
	''' AssignValuesToFormData a strongly typed fd, so every assignment below is checked against the
	''' form's member types.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipOrganizationToIndividualEditForm3 (Assign Values)")> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipOrganizationToIndividualEditForm3AssignValues
		Inherits FormDataAssignValues(Of RelationshipOrganizationToIndividualEditForm3Data)

#Region "Input Fields"


		''' <summary>
		''' Nullable(Of Guid) lets a bound expression yield Nothing on purpose;
		''' AssignValuesToFormData copies that Nothing as-is, clearing the code on fd rather than
		''' skipping it.
		''' </summary>
		Public Property RECIPROCALTYPECODEID() As InArgument(Of Nullable(Of Guid))
		Public Property RELATIONSHIPTYPECODEID() As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' Both dates are nullable, so a bound expression that yields Nothing writes Nothing; an
		''' unbound argument keeps whatever date fd already held.
		''' </summary>
		Public Property RELATIONSHIPSTARTDATE() As InArgument(Of Nullable(Of System.DateTime))
		Public Property RELATIONSHIPENDDATE() As InArgument(Of Nullable(Of System.DateTime))
		''' <summary>
		''' Each of these flags has three outcomes once bound: True, False or Nothing, and all three
		''' are written through unchanged.
		''' </summary>
		Public Property ISCONTACT() As InArgument(Of Nullable(Of Boolean))
		Public Property ISPRIMARYCONTACT() As InArgument(Of Nullable(Of Boolean))
		Public Property CONTACTTYPECODEID() As InArgument(Of Nullable(Of Guid))
		Public Property POSITION() As InArgument(Of String)
		Public Property ISPRIMARYBUSINESS() As InArgument(Of Nullable(Of Boolean))
		Public Property ISMATCHINGGIFTRELATIONSHIP() As InArgument(Of Nullable(Of Boolean))
		''' <summary>
		''' The address id and the add and edit flags are copied independently of one another. No
		''' combination is enforced here; whatever each expression produces lands on fd.
		''' </summary>
		Public Property RELATIONADDRESSID() As InArgument(Of Nullable(Of Guid))
		Public Property ADDADDRESS() As InArgument(Of Nullable(Of Boolean))
		Public Property EDITADDRESS() As InArgument(Of Nullable(Of Boolean))
		Public Property ADDRESSTYPECODEID() As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' String arguments are copied verbatim when bound, including Nothing; no trimming or
		''' length handling happens in this class.
		''' </summary>
		Public Property ADDRESSBLOCK() As InArgument(Of String)
		Public Property CITY() As InArgument(Of String)
		Public Property STATEID() As InArgument(Of Nullable(Of Guid))
		Public Property POSTCODE() As InArgument(Of String)
		Public Property COUNTRYID() As InArgument(Of Nullable(Of Guid))
		Public Property CART() As InArgument(Of String)
		Public Property DPC() As InArgument(Of String)
		Public Property LOT() As InArgument(Of String)
		''' <summary>
		''' Unlike most members, these two are typed as MonthDay directly rather than wrapped in
		''' Nullable; when bound, their value is copied exactly as the expression produces it.
		''' </summary>
		Public Property STARTDATE() As InArgument(Of MonthDay)
		Public Property ENDDATE() As InArgument(Of MonthDay)
		Public Property PRIMARY() As InArgument(Of Nullable(Of Boolean))
		Public Property DONOTMAIL() As InArgument(Of Nullable(Of Boolean))
		Public Property UPDATEMATCHINGSPOUSEADDRESSES() As InArgument(Of Nullable(Of Boolean))
		Public Property OMITFROMVALIDATION() As InArgument(Of Nullable(Of Boolean))
		''' <summary>
		''' The district, precinct, info source and region codes are all nullable Guids and follow
		''' the same rule: bound means overwrite, possibly with Nothing, and unbound means keep.
		''' </summary>
		Public Property COUNTYCODEID() As InArgument(Of Nullable(Of Guid))
		Public Property CONGRESSIONALDISTRICTCODEID() As InArgument(Of Nullable(Of Guid))
		Public Property STATEHOUSEDISTRICTCODEID() As InArgument(Of Nullable(Of Guid))
		Public Property STATESENATEDISTRICTCODEID() As InArgument(Of Nullable(Of Guid))
		Public Property LOCALPRECINCTCODEID() As InArgument(Of Nullable(Of Guid))
		Public Property INFOSOURCECODEID() As InArgument(Of Nullable(Of Guid))
		Public Property REGIONCODEID() As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' The validation date, message and certification value are plain inputs here; nothing in
		''' this class computes or checks them.
		''' </summary>
		Public Property LASTVALIDATIONATTEMPTDATE() As InArgument(Of Nullable(Of DateTime))
		Public Property VALIDATIONMESSAGE() As InArgument(Of String)
		Public Property CERTIFICATIONDATA() As InArgument(Of Nullable(Of Int32))
		Public Property UPDATECONTACTS() As InArgument(Of Nullable(Of Boolean))
		Public Property DONOTMAILREASONCODEID() As InArgument(Of Nullable(Of Guid))
		Public Property INFOSOURCECOMMENTS() As InArgument(Of String)
		Public Property COMMENTS() As InArgument(Of String)
		''' <summary>
		''' Phone arguments mirror the address group: an id, add and edit flags, then the phone's
		''' own fields.
		''' </summary>
		Public Property RELATIONPHONEID() As InArgument(Of Nullable(Of Guid))
		Public Property ADDPHONE() As InArgument(Of Nullable(Of Boolean))
		Public Property EDITPHONE() As InArgument(Of Nullable(Of Boolean))
		Public Property PHONETYPECODEID() As InArgument(Of Nullable(Of Guid))
		Public Property NUMBER() As InArgument(Of String)
		Public Property PHONECOUNTRYID() As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' The time window uses HourMinute without a Nullable wrapper, so a bound expression's
		''' value is passed straight through.
		''' </summary>
		Public Property PHONESTARTTIME() As InArgument(Of HourMinute)
		Public Property PHONEENDTIME() As InArgument(Of HourMinute)
		Public Property PHONESTARTDATE() As InArgument(Of Nullable(Of DateTime))
		Public Property PHONEENDDATE() As InArgument(Of Nullable(Of DateTime))
		Public Property PHONEPRIMARY() As InArgument(Of Nullable(Of Boolean))
		Public Property DONOTCALL() As InArgument(Of Nullable(Of Boolean))
		Public Property DONOTCALLREASONCODEID() As InArgument(Of Nullable(Of Guid))
		Public Property PHONEISCONFIDENTIAL() As InArgument(Of Nullable(Of Boolean))
		Public Property PHONEINFOSOURCECODEID() As InArgument(Of Nullable(Of Guid))
		Public Property PHONEINFOSOURCECOMMENTS() As InArgument(Of String)
		''' <summary>
		''' Email arguments follow the same id plus add and edit flags layout as the phone and
		''' address groups.
		''' </summary>
		Public Property RELATIONEMAILADDRESSID() As InArgument(Of Nullable(Of Guid))
		Public Property ADDEMAILADDRESS() As InArgument(Of Nullable(Of Boolean))
		Public Property EDITEMAILADDRESS() As InArgument(Of Nullable(Of Boolean))
		Public Property EMAILADDRESSTYPECODEID() As InArgument(Of Nullable(Of Guid))
		Public Property EMAILADDRESS() As InArgument(Of String)
		Public Property EMAILADDRESSPRIMARY() As InArgument(Of Nullable(Of Boolean))
		Public Property DONOTEMAIL() As InArgument(Of Nullable(Of Boolean))
		Public Property EMAILADDRESSINFOSOURCECODEID() As InArgument(Of Nullable(Of Guid))
		Public Property EMAILADDRESSINFOSOURCECOMMENTS() As InArgument(Of String)
		''' <summary>
		''' The existence flags are nullable, but the two match factors are plain Decimal. When
		''' bound, a factor always delivers a number; for example, an expression of 0.5 writes 0.5.
		''' Nothing can never be written through these arguments, and leaving them unbound keeps
		''' fd's current factor.
		''' </summary>
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As InArgument(Of Nullable(Of Boolean))
		Public Property PRIMARYSOFTCREDITMATCHFACTOR() As InArgument(Of Decimal)
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As InArgument(Of Nullable(Of Boolean))
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As InArgument(Of Decimal)
		Public Property PRIMARYRECOGNITIONTYPECODEID() As InArgument(Of Nullable(Of Guid))
		Public Property RECIPROCALRECOGNITIONTYPECODEID() As InArgument(Of Nullable(Of Guid))
#End Region
		''' <summary>
		''' Assigns values to the properties on our form data 
		''' </summary>
		''' <param name="context"></param>
		''' <param name="fd"></param>
		''' <remarks></remarks>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipOrganizationToIndividualEditForm3Data)
			' Each step checks Expression rather than the argument's value, so "not bound in the
			' workflow" and "bound to an expression that yields Nothing" behave differently.
			' Example: if only POSITION is bound, to "Director", the call leaves fd.POSITION as
			' "Director" and every other member as it was.
			If (Me.RECIPROCALTYPECODEID.Expression IsNot Nothing) Then
				' Get evaluates the argument's expression against this activity's context, so it
				' must run during execution with the context passed in. Each step reads one
				' argument and writes one member, and no step depends on another's result.
				fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
			End If
			If (Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing) Then
				fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
			End If
			If (Me.RELATIONSHIPSTARTDATE.Expression IsNot Nothing) Then
				fd.RELATIONSHIPSTARTDATE = Me.RELATIONSHIPSTARTDATE.Get(context)
			End If
			If (Me.RELATIONSHIPENDDATE.Expression IsNot Nothing) Then
				fd.RELATIONSHIPENDDATE = Me.RELATIONSHIPENDDATE.Get(context)
			End If
			If (Me.ISCONTACT.Expression IsNot Nothing) Then
				fd.ISCONTACT = Me.ISCONTACT.Get(context)
			End If
			If (Me.ISPRIMARYCONTACT.Expression IsNot Nothing) Then
				fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
			End If
			If (Me.CONTACTTYPECODEID.Expression IsNot Nothing) Then
				fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
			End If
			' A bound POSITION writes whatever string the expression yields, including an empty
			' string or Nothing, replacing the previous value.
			If (Me.POSITION.Expression IsNot Nothing) Then
				fd.POSITION = Me.POSITION.Get(context)
			End If
			If (Me.ISPRIMARYBUSINESS.Expression IsNot Nothing) Then
				fd.ISPRIMARYBUSINESS = Me.ISPRIMARYBUSINESS.Get(context)
			End If
			If (Me.ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing) Then
				fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
			End If
			' The address id and the two flags that follow are assigned in separate steps, so
			' binding only one of them changes only that one on fd.
			If (Me.RELATIONADDRESSID.Expression IsNot Nothing) Then
				fd.RELATIONADDRESSID = Me.RELATIONADDRESSID.Get(context)
			End If
			If (Me.ADDADDRESS.Expression IsNot Nothing) Then
				fd.ADDADDRESS = Me.ADDADDRESS.Get(context)
			End If
			If (Me.EDITADDRESS.Expression IsNot Nothing) Then
				fd.EDITADDRESS = Me.EDITADDRESS.Get(context)
			End If
			If (Me.ADDRESSTYPECODEID.Expression IsNot Nothing) Then
				fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
			End If
			If (Me.ADDRESSBLOCK.Expression IsNot Nothing) Then
				fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
			End If
			If (Me.CITY.Expression IsNot Nothing) Then
				fd.CITY = Me.CITY.Get(context)
			End If
			If (Me.STATEID.Expression IsNot Nothing) Then
				fd.STATEID = Me.STATEID.Get(context)
			End If
			If (Me.POSTCODE.Expression IsNot Nothing) Then
				fd.POSTCODE = Me.POSTCODE.Get(context)
			End If
			If (Me.COUNTRYID.Expression IsNot Nothing) Then
				fd.COUNTRYID = Me.COUNTRYID.Get(context)
			End If
			' The three short postal fields are copied independently; binding one does not clear
			' the others.
			If (Me.CART.Expression IsNot Nothing) Then
				fd.CART = Me.CART.Get(context)
			End If
			If (Me.DPC.Expression IsNot Nothing) Then
				fd.DPC = Me.DPC.Get(context)
			End If
			If (Me.LOT.Expression IsNot Nothing) Then
				fd.LOT = Me.LOT.Get(context)
			End If
			' STARTDATE and ENDDATE here are the address MonthDay values, separate from
			' RELATIONSHIPSTARTDATE and RELATIONSHIPENDDATE copied earlier.
			If (Me.STARTDATE.Expression IsNot Nothing) Then
				fd.STARTDATE = Me.STARTDATE.Get(context)
			End If
			If (Me.ENDDATE.Expression IsNot Nothing) Then
				fd.ENDDATE = Me.ENDDATE.Get(context)
			End If
			If (Me.PRIMARY.Expression IsNot Nothing) Then
				fd.PRIMARY = Me.PRIMARY.Get(context)
			End If
			If (Me.DONOTMAIL.Expression IsNot Nothing) Then
				fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
			End If
			If (Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing) Then
				fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
			End If
			If (Me.OMITFROMVALIDATION.Expression IsNot Nothing) Then
				fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
			End If
			' The next five steps carry district and precinct codes; each is guarded on its own
			' Expression, so a partly bound set leaves the unbound codes untouched.
			If (Me.COUNTYCODEID.Expression IsNot Nothing) Then
				fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
			End If
			If (Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing) Then
				fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
			End If
			If (Me.STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing) Then
				fd.STATEHOUSEDISTRICTCODEID = Me.STATEHOUSEDISTRICTCODEID.Get(context)
			End If
			If (Me.STATESENATEDISTRICTCODEID.Expression IsNot Nothing) Then
				fd.STATESENATEDISTRICTCODEID = Me.STATESENATEDISTRICTCODEID.Get(context)
			End If
			If (Me.LOCALPRECINCTCODEID.Expression IsNot Nothing) Then
				fd.LOCALPRECINCTCODEID = Me.LOCALPRECINCTCODEID.Get(context)
			End If
			If (Me.INFOSOURCECODEID.Expression IsNot Nothing) Then
				fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
			End If
			If (Me.REGIONCODEID.Expression IsNot Nothing) Then
				fd.REGIONCODEID = Me.REGIONCODEID.Get(context)
			End If
			' The validation date, message and certification value are copied only when bound. An
			' activity that changes the address does not clear them unless it binds them
			' explicitly, for example to Nothing.
			If (Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing) Then
				fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
			End If
			If (Me.VALIDATIONMESSAGE.Expression IsNot Nothing) Then
				fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
			End If
			If (Me.CERTIFICATIONDATA.Expression IsNot Nothing) Then
				fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
			End If
			If (Me.UPDATECONTACTS.Expression IsNot Nothing) Then
				fd.UPDATECONTACTS = Me.UPDATECONTACTS.Get(context)
			End If
			If (Me.DONOTMAILREASONCODEID.Expression IsNot Nothing) Then
				fd.DONOTMAILREASONCODEID = Me.DONOTMAILREASONCODEID.Get(context)
			End If
			If (Me.INFOSOURCECOMMENTS.Expression IsNot Nothing) Then
				fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
			End If
			If (Me.COMMENTS.Expression IsNot Nothing) Then
				fd.COMMENTS = Me.COMMENTS.Get(context)
			End If
			' The phone block starts here and uses the same guard on each argument, so phone
			' fields can be changed without touching address or email members.
			If (Me.RELATIONPHONEID.Expression IsNot Nothing) Then
				fd.RELATIONPHONEID = Me.RELATIONPHONEID.Get(context)
			End If
			If (Me.ADDPHONE.Expression IsNot Nothing) Then
				fd.ADDPHONE = Me.ADDPHONE.Get(context)
			End If
			If (Me.EDITPHONE.Expression IsNot Nothing) Then
				fd.EDITPHONE = Me.EDITPHONE.Get(context)
			End If
			If (Me.PHONETYPECODEID.Expression IsNot Nothing) Then
				fd.PHONETYPECODEID = Me.PHONETYPECODEID.Get(context)
			End If
			If (Me.NUMBER.Expression IsNot Nothing) Then
				fd.NUMBER = Me.NUMBER.Get(context)
			End If
			If (Me.PHONECOUNTRYID.Expression IsNot Nothing) Then
				fd.PHONECOUNTRYID = Me.PHONECOUNTRYID.Get(context)
			End If
			' PHONESTARTTIME and PHONEENDTIME carry HourMinute values, distinct from the
			' PHONESTARTDATE and PHONEENDDATE date steps that follow.
			If (Me.PHONESTARTTIME.Expression IsNot Nothing) Then
				fd.PHONESTARTTIME = Me.PHONESTARTTIME.Get(context)
			End If
			If (Me.PHONEENDTIME.Expression IsNot Nothing) Then
				fd.PHONEENDTIME = Me.PHONEENDTIME.Get(context)
			End If
			If (Me.PHONESTARTDATE.Expression IsNot Nothing) Then
				fd.PHONESTARTDATE = Me.PHONESTARTDATE.Get(context)
			End If
			If (Me.PHONEENDDATE.Expression IsNot Nothing) Then
				fd.PHONEENDDATE = Me.PHONEENDDATE.Get(context)
			End If
			If (Me.PHONEPRIMARY.Expression IsNot Nothing) Then
				fd.PHONEPRIMARY = Me.PHONEPRIMARY.Get(context)
			End If
			If (Me.DONOTCALL.Expression IsNot Nothing) Then
				fd.DONOTCALL = Me.DONOTCALL.Get(context)
			End If
			If (Me.DONOTCALLREASONCODEID.Expression IsNot Nothing) Then
				fd.DONOTCALLREASONCODEID = Me.DONOTCALLREASONCODEID.Get(context)
			End If
			If (Me.PHONEISCONFIDENTIAL.Expression IsNot Nothing) Then
				fd.PHONEISCONFIDENTIAL = Me.PHONEISCONFIDENTIAL.Get(context)
			End If
			If (Me.PHONEINFOSOURCECODEID.Expression IsNot Nothing) Then
				fd.PHONEINFOSOURCECODEID = Me.PHONEINFOSOURCECODEID.Get(context)
			End If
			If (Me.PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing) Then
				fd.PHONEINFOSOURCECOMMENTS = Me.PHONEINFOSOURCECOMMENTS.Get(context)
			End If
			' The email block starts here; its id and add and edit flags are copied as separate
			' values, just like the phone block.
			If (Me.RELATIONEMAILADDRESSID.Expression IsNot Nothing) Then
				fd.RELATIONEMAILADDRESSID = Me.RELATIONEMAILADDRESSID.Get(context)
			End If
			If (Me.ADDEMAILADDRESS.Expression IsNot Nothing) Then
				fd.ADDEMAILADDRESS = Me.ADDEMAILADDRESS.Get(context)
			End If
			If (Me.EDITEMAILADDRESS.Expression IsNot Nothing) Then
				fd.EDITEMAILADDRESS = Me.EDITEMAILADDRESS.Get(context)
			End If
			If (Me.EMAILADDRESSTYPECODEID.Expression IsNot Nothing) Then
				fd.EMAILADDRESSTYPECODEID = Me.EMAILADDRESSTYPECODEID.Get(context)
			End If
			If (Me.EMAILADDRESS.Expression IsNot Nothing) Then
				fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
			End If
			If (Me.EMAILADDRESSPRIMARY.Expression IsNot Nothing) Then
				fd.EMAILADDRESSPRIMARY = Me.EMAILADDRESSPRIMARY.Get(context)
			End If
			If (Me.DONOTEMAIL.Expression IsNot Nothing) Then
				fd.DONOTEMAIL = Me.DONOTEMAIL.Get(context)
			End If
			If (Me.EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing) Then
				fd.EMAILADDRESSINFOSOURCECODEID = Me.EMAILADDRESSINFOSOURCECODEID.Get(context)
			End If
			If (Me.EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing) Then
				fd.EMAILADDRESSINFOSOURCECOMMENTS = Me.EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
			End If
			' The soft credit flags and factors are paired by name but assigned independently, so
			' a flag and its factor can come from different expressions or be left partly unbound.
			If (Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing) Then
				fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If
			' Because the argument is a non-nullable Decimal, a bound expression here always
			' writes a concrete number onto fd.
			If (Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing) Then
				fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			End If
			If (Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing) Then
				fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If
			If (Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing) Then
				fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			End If
			' The two recognition type codes are nullable Guids and follow the same rule: bound
			' means overwrite, possibly with Nothing.
			If (Me.PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing) Then
				fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
			End If
			' This is the last member copied; after it the method returns, and fd holds every
			' bound value with all unbound members unchanged.
			If (Me.RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing) Then
				fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			End If

		End Sub
	End Class

End Namespace
